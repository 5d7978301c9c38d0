// STAND-IN for ComponentOne C1TrueDBGrid (C1.Win.C1TrueDBGrid), over a plain WinForms DataGridView:
// it shows and edits the bound table; Columns("name") reads and writes that field of the current
// row; BeforeColEdit (which can cancel) and AfterColEdit frame a user's edit of a cell.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace C1.Win.C1TrueDBGrid
{
    public class ColEventArgs : EventArgs
    {
        public ColEventArgs(int colIndex) { ColIndex = colIndex; }
        public int ColIndex { get; }
    }
    public delegate void ColEventHandler(object sender, ColEventArgs e);

    public class BeforeColEditEventArgs : ColEventArgs
    {
        public BeforeColEditEventArgs(int colIndex) : base(colIndex) { }
        public bool Cancel { get; set; }
    }
    public delegate void BeforeColEditEventHandler(object sender, BeforeColEditEventArgs e);

    /// <summary>A field of the grid's current row.</summary>
    public class C1DataColumn
    {
        readonly C1TrueDBGrid grid;
        readonly string field;
        internal C1DataColumn(C1TrueDBGrid grid, string field) { this.grid = grid; this.field = field; }
        public object Value
        {
            get { DataRowView r = grid.CurrentRow; return r == null ? null : r[field]; }
            set { DataRowView r = grid.CurrentRow; if (r != null) r[field] = value; }
        }
        public string Text { get { return Convert.ToString(Value); } }
    }

    public class C1DataColumnCollection
    {
        readonly C1TrueDBGrid grid;
        internal C1DataColumnCollection(C1TrueDBGrid grid) { this.grid = grid; }
        public C1DataColumn this[string name] { get { return new C1DataColumn(grid, name); } }
    }

    public class PreviewInfo
    {
        public Point Location { get; set; }
        public Size Size { get; set; }
        public double ZoomFactor { get; set; }
    }

    public class PrintInfo
    {
        public PageSettings PageSettings { get; set; }
    }

    public class C1TrueDBGrid : UserControl, ISupportInitialize
    {
        readonly DataGridView table = new DataGridView
        {
            Dock = DockStyle.Fill, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, RowHeadersWidth = 24
        };
        object dataSource;

        public event BeforeColEditEventHandler BeforeColEdit;
        public event ColEventHandler AfterColEdit;

        public C1TrueDBGrid()
        {
            Columns = new C1DataColumnCollection(this);
            Controls.Add(table);
            table.CellBeginEdit += (o, e) => e.Cancel = !Antes(e.ColumnIndex);
            // A check box's edit is its click: the grid doesn't toggle the box itself (its columns are
            // read-only), the click does, framed by BeforeColEdit and AfterColEdit.
            table.DataBindingComplete += (o, e) =>
            {
                foreach (DataGridViewColumn c in table.Columns) if (c is DataGridViewCheckBoxColumn) c.ReadOnly = true;
            };
            table.CellClick += (o, e) =>
            {
                if (e.RowIndex < 0 || !(table.Columns[e.ColumnIndex] is DataGridViewCheckBoxColumn) || CurrentRow == null || !Antes(e.ColumnIndex)) return;
                string field = table.Columns[e.ColumnIndex].DataPropertyName;
                CurrentRow[field] = !(CurrentRow[field] is bool && (bool)CurrentRow[field]);
                CurrentRow.EndEdit();
                AfterColEdit?.Invoke(this, new ColEventArgs(e.ColumnIndex));
            };
            table.CellEndEdit += (o, e) => AfterColEdit?.Invoke(this, new ColEventArgs(e.ColumnIndex));
        }

        bool Antes(int column)
        {
            var b = new BeforeColEditEventArgs(column);
            BeforeColEdit?.Invoke(this, b);
            return !b.Cancel;
        }

        public C1DataColumnCollection Columns { get; }
        public object DataSource { get { return dataSource; } set { SetDataBinding(value, "", true); } }

        /// <summary>
        /// holdFields is ignored, and the DataGridView may build its columns anew from the source,
        /// where the vendor's grid keeps its designed columns when holdFields is true.
        /// </summary>
        public void SetDataBinding(object dataSource, string dataMember, bool holdFields)
        {
            this.dataSource = dataSource;
            table.DataSource = dataSource;
            table.DataMember = dataMember ?? "";
        }

        internal DataRowView CurrentRow
        {
            get
            {
                if (dataSource == null || BindingContext == null) return null;
                var cm = (CurrencyManager)BindingContext[dataSource, table.DataMember];
                return cm.Position >= 0 && cm.Position < cm.Count ? cm.Current as DataRowView : null;
            }
        }

        /// <summary>True while the filter bar is being edited; this stand-in draws no filter bar.</summary>
        public bool FilterActive { get { return false; } }

        /// <summary>
        /// CaptionHeight, FilterBar, GroupByCaption, RowHeight, PreviewInfo and PrintInfo are only
        /// stored: the inner DataGridView is never given them, unlike the vendor's grid, which lays
        /// out, filters and prints by them.
        /// </summary>
        public int CaptionHeight { get; set; }
        public bool FilterBar { get; set; }
        public string GroupByCaption { get; set; }
        public List<Image> Images { get; } = new List<Image>();
        public PreviewInfo PreviewInfo { get; } = new PreviewInfo();
        public PrintInfo PrintInfo { get; } = new PrintInfo();
        public int RowHeight { get; set; }
        /// <summary>The vendor's saved layout; this stand-in keeps its own default look.</summary>
        public string PropBag { get; set; }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
