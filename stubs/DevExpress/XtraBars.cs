// STAND-IN for DevExpress.XtraBars (DevExpress WinForms), over plain WinForms: a BarManager lays
// each bar out as a tool strip inside the dock control of its side; a bar item is a strip item that
// follows Caption and Visibility and raises ItemClick.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never }
    public enum BarDockStyle { None, Top, Bottom }
    public enum BarCanDockStyle { All, Bottom }

    public class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public class BarManager : Component, ISupportInitialize
    {
        public BarManager() { }
        public BarManager(IContainer container) { container.Add(this); }
        public List<Bar> Bars { get; } = new List<Bar>();
        public List<BarDockControl> DockControls { get; } = new List<BarDockControl>();
        public List<BarItem> Items { get; } = new List<BarItem>();
        public Control Form { get; set; }
        public Bar MainMenu { get; set; }
        public Bar StatusBar { get; set; }
        public int MaxItemId { get; set; }

        void ISupportInitialize.BeginInit() { }
        /// <summary>
        /// The strips are built once, here, so bars or links added later and changes to DockRow,
        /// DockCol and OptionsBar never show, unlike the vendor's BarManager. A bar whose side has
        /// no dock control is skipped. Each bar on a side adds its own filled strip, and the dock
        /// takes the last strip's height.
        /// </summary>
        void ISupportInitialize.EndInit()
        {
            foreach (Bar bar in Bars)
            {
                DockStyle side = (DockStyle)Enum.Parse(typeof(DockStyle), bar.DockStyle.ToString());
                BarDockControl dock = DockControls.FirstOrDefault(d => d.Dock == side);
                if (dock == null) continue;
                ToolStrip strip = bar == StatusBar ? new StatusStrip { SizingGrip = false }
                    : bar == MainMenu ? new MenuStrip() : new ToolStrip();
                strip.Dock = DockStyle.Fill;
                foreach (LinkPersistInfo link in bar.LinksPersistInfo) strip.Items.Add(link.Item.CreateStripItem());
                dock.Controls.Add(strip);
                dock.Height = strip.PreferredSize.Height;
            }
        }
    }

    public class Bar
    {
        public string BarName { get; set; }
        public int DockCol { get; set; }
        public int DockRow { get; set; }
        public BarDockStyle DockStyle { get; set; }
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        public List<LinkPersistInfo> LinksPersistInfo { get; } = new List<LinkPersistInfo>();
        public OptionsBar OptionsBar { get; } = new OptionsBar();
        public string Text { get; set; }
    }

    public class OptionsBar
    {
        public bool AllowQuickCustomization { get; set; } = true;
        public bool MultiLine { get; set; }
        public bool UseWholeRow { get; set; }
        public bool DrawDragBorder { get; set; } = true;
    }

    public class LinkPersistInfo
    {
        public LinkPersistInfo(BarItem item) { Item = item; }
        public BarItem Item { get; }
    }

    public abstract class BarItem : Component
    {
        readonly List<ToolStripItem> shown = new List<ToolStripItem>();
        string caption = "";
        BarItemVisibility visibility;

        public event ItemClickEventHandler ItemClick;
        public int Id { get; set; }
        public string Name { get; set; }

        public string Caption
        {
            get { return caption; }
            set { caption = value ?? ""; foreach (ToolStripItem s in shown) s.Text = caption; }
        }

        public BarItemVisibility Visibility
        {
            get { return visibility; }
            set { visibility = value; foreach (ToolStripItem s in shown) s.Available = value != BarItemVisibility.Never; }
        }

        protected abstract ToolStripItem NewStripItem();

        internal ToolStripItem CreateStripItem()
        {
            ToolStripItem s = NewStripItem();
            s.Text = caption;
            s.Available = visibility != BarItemVisibility.Never;
            s.Click += (o, e) => ItemClick?.Invoke(this, new ItemClickEventArgs(this));
            shown.Add(s);
            return s;
        }
    }

    public class BarButtonItem : BarItem
    {
        protected override ToolStripItem NewStripItem() { return new ToolStripMenuItem(); }
    }

    public class BarStaticItem : BarItem
    {
        public StringAlignment TextAlignment { get; set; } = StringAlignment.Center;
        protected override ToolStripItem NewStripItem()
        {
            return new ToolStripStatusLabel
            {
                Spring = true,
                TextAlign = TextAlignment == StringAlignment.Near ? ContentAlignment.MiddleLeft
                    : TextAlignment == StringAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleCenter
            };
        }
    }

    /// <summary>The strip along one side of the form that holds the bars docked there.</summary>
    public class BarDockControl : Control
    {
        public BarDockControl() { SetStyle(ControlStyles.Selectable, false); TabStop = false; }
    }
}
