// STAND-IN for ComponentOne C1Command (C1.Win.C1Command), over plain WinForms: commands kept by a
// C1CommandHolder, shown by a C1ToolBar as one button per C1CommandLink, that follow the command's
// Text, Image, Enabled and Checked and raise its Click.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace C1.Win.C1Command
{
    [Flags] public enum ButtonLookFlags { Default = 0, Text = 1, Image = 2 }
    /// <summary>
    /// Custom is the only value this stub defines, where the vendor's enum also names its built-in
    /// styles.
    /// </summary>
    public enum VisualStyle { Custom }

    public class ClickEventArgs : EventArgs
    {
        public ClickEventArgs(C1CommandLink callerLink) { CallerLink = callerLink; }
        public C1CommandLink CallerLink { get; }
    }
    public delegate void ClickEventHandler(object sender, ClickEventArgs e);

    public class C1CommandHolder : Component, ISupportInitialize
    {
        public List<C1Command> Commands { get; } = new List<C1Command>();
        public Form Owner { get; set; }
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class C1Command : Component
    {
        string text = "";
        Image image;
        bool enabled = true, isChecked;

        public event ClickEventHandler Click;
        internal event EventHandler Changed;
        public string Name { get; set; }
        public string Text { get { return text; } set { text = value ?? ""; Changed?.Invoke(this, EventArgs.Empty); } }
        public Image Image { get { return image; } set { image = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public bool Enabled { get { return enabled; } set { enabled = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public bool Checked { get { return isChecked; } set { isChecked = value; Changed?.Invoke(this, EventArgs.Empty); } }

        internal void OnClick(C1CommandLink link)
        {
            if (enabled) Click?.Invoke(this, new ClickEventArgs(link));
        }
    }

    /// <summary>A command's place on a toolbar: one button, drawn after a separator when Delimiter.</summary>
    public class C1CommandLink : Component
    {
        C1Command command;
        string text;
        ButtonLookFlags look;
        internal readonly ToolStripButton Button = new ToolStripButton();

        public C1CommandLink() { Button.Click += (o, e) => command?.OnClick(this); }

        public C1Command Command
        {
            get { return command; }
            set
            {
                if (command != null) command.Changed -= Show;
                command = value;
                if (command != null) command.Changed += Show;
                Show(this, EventArgs.Empty);
            }
        }
        public string Text { get { return text ?? command?.Text; } set { text = value; Show(this, EventArgs.Empty); } }
        public ButtonLookFlags ButtonLook { get { return look; } set { look = value; Show(this, EventArgs.Empty); } }
        public bool Delimiter { get; set; }
        public int SortOrder { get; set; }

        void Show(object sender, EventArgs e)
        {
            Button.Text = Text;
            Button.ToolTipText = Text;
            Button.Image = command?.Image;
            Button.Enabled = command?.Enabled ?? false;
            Button.Checked = command?.Checked ?? false;
            ButtonLookFlags l = look == ButtonLookFlags.Default ? (Button.Image != null ? ButtonLookFlags.Image : ButtonLookFlags.Text) : look;
            Button.DisplayStyle = l == (ButtonLookFlags.Text | ButtonLookFlags.Image) ? ToolStripItemDisplayStyle.ImageAndText
                : l == ButtonLookFlags.Image ? ToolStripItemDisplayStyle.Image : ToolStripItemDisplayStyle.Text;
        }
    }

    public class C1ToolBar : ToolStrip
    {
        public C1ToolBar() { GripStyle = ToolStripGripStyle.Hidden; Font = DefaultFont; }
        public List<C1CommandLink> CommandLinks { get; } = new List<C1CommandLink>();
        public C1CommandHolder CommandHolder { get; set; }
        /// <summary>
        /// BackHiColor, Movable and VisualStyle are only stored and change nothing on screen,
        /// unlike the vendor's toolbar, which draws and docks by them.
        /// </summary>
        public Color BackHiColor { get; set; }
        public bool Movable { get; set; } = true;
        public VisualStyle VisualStyle { get; set; }

        // Links come in before their command, delimiter and order are set: lay out when shown.
        protected override void OnHandleCreated(EventArgs e)
        {
            // The buttons are laid out once, when the handle is made, so a link that is added to
            // or removed from CommandLinks after that does not show, unlike the vendor's toolbar.
            Items.Clear();
            foreach (C1CommandLink link in CommandLinks.OrderBy(l => l.SortOrder))
            {
                if (link.Delimiter && Items.Count > 0) Items.Add(new ToolStripSeparator());
                Items.Add(link.Button);
            }
            base.OnHandleCreated(e);
        }
    }
}
