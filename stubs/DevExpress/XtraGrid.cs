// STAND-IN for DevExpress.XtraGrid (DevExpress WinForms), over plain WinForms: a GridControl shows
// the table given as its DataSource in a DataGridView, through its main GridView's columns
// (FieldName, Caption, Visible, VisibleIndex); the view keeps the focused row and raises the key
// and row-click events.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    public class GridControl : UserControl, ISupportInitialize
    {
        internal readonly DataGridView Table = new DataGridView
        {
            Dock = DockStyle.Fill, AutoGenerateColumns = false, AllowUserToAddRows = false,
            AllowUserToDeleteRows = false, SelectionMode = DataGridViewSelectionMode.FullRowSelect,
            MultiSelect = false, RowHeadersWidth = 24
        };
        object dataSource;
        BaseView mainView;

        public GridControl() { Controls.Add(Table); }

        public List<RepositoryItem> RepositoryItems { get; } = new List<RepositoryItem>();
        public List<BaseView> ViewCollection { get; } = new List<BaseView>();

        public BaseView MainView
        {
            get { return mainView; }
            set { mainView = value; mainView.Attach(this); }
        }

        public object DataSource
        {
            get { return dataSource; }
            set { dataSource = value; mainView?.Bind(value); }
        }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { mainView?.Bind(dataSource); }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ShowFilterPanelMode { Default, Never }

    public abstract class BaseView : Component, ISupportInitialize
    {
        public GridControl GridControl { get; set; }
        public string Name { get; set; }
        internal abstract void Attach(GridControl grid);
        internal abstract void Bind(object dataSource);
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public class RowClickEventArgs : MouseEventArgs
    {
        public RowClickEventArgs(MouseEventArgs e, int rowHandle) : base(e.Button, e.Clicks, e.X, e.Y, e.Delta) { RowHandle = rowHandle; }
        public int RowHandle { get; }
    }
    public delegate void RowClickEventHandler(object sender, RowClickEventArgs e);

    public class GridView : BaseView
    {
        DataGridView table;
        DataView rows;
        int focused = -1;

        public event KeyEventHandler KeyDown;
        public event KeyEventHandler KeyUp;
        public event RowClickEventHandler RowClick;

        public GridColumnCollection Columns { get; } = new GridColumnCollection();
        public OptionsBehavior OptionsBehavior { get; } = new OptionsBehavior();
        public OptionsCustomization OptionsCustomization { get; } = new OptionsCustomization();
        public OptionsMenu OptionsMenu { get; } = new OptionsMenu();
        public OptionsView OptionsView { get; } = new OptionsView();

        public int RowCount { get { return rows?.Count ?? 0; } }

        /// <summary>The value in the focused row of the named field; Nothing with no row there.</summary>
        public object GetFocusedRowCellValue(string fieldName)
        {
            if (focused < 0 || focused >= RowCount || !rows.Table.Columns.Contains(fieldName)) return null;
            return rows[focused][fieldName];
        }

        internal override void Attach(GridControl grid)
        {
            table = grid.Table;
            table.KeyDown += (o, e) => KeyDown?.Invoke(this, e);
            table.KeyUp += (o, e) => KeyUp?.Invoke(this, e);
            table.CurrentCellChanged += (o, e) => { if (table.CurrentCell != null) focused = table.CurrentCell.RowIndex; };
            table.CellMouseClick += (o, e) => { if (e.RowIndex >= 0) RowClick?.Invoke(this, new RowClickEventArgs(e, e.RowIndex)); };
        }

        internal override void Bind(object dataSource)
        {
            // Grid columns become DataGridView columns only on the first bind, taking the Visible
            // ones in VisibleIndex order; columns added or changed later are not shown, unlike
            // DevExpress, where the view follows its Columns collection.
            if (table.Columns.Count == 0)
                foreach (GridColumn c in Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex))
                    table.Columns.Add(new DataGridViewTextBoxColumn
                    {
                        DataPropertyName = c.FieldName, HeaderText = c.Caption, Name = c.Name,
                        ReadOnly = !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly,
                        AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                    });
            table.ReadOnly = !OptionsBehavior.Editable;
            // Only a DataView or a DataTable is shown; any other source leaves the grid empty with
            // RowCount 0, while DevExpress also binds lists and other IList sources.
            rows = dataSource as DataView ?? (dataSource as DataTable)?.DefaultView;
            table.DataSource = rows;
            focused = RowCount > 0 ? 0 : -1;
        }
    }

    public class OptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public DefaultBoolean AllowAddRows { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean AllowDeleteRows { get; set; } = DefaultBoolean.Default;
    }

    public class OptionsCustomization
    {
        public bool AllowColumnMoving { get; set; } = true;
        public bool AllowFilter { get; set; } = true;
    }

    public class OptionsMenu
    {
        public bool EnableFooterMenu { get; set; } = true;
        public bool EnableGroupPanelMenu { get; set; } = true;
    }

    /// <summary>
    /// These view options are only stored: no group panel, auto filter row or filter panel is ever
    /// drawn, while in DevExpress ShowGroupPanel, true by default, shows the group panel above the
    /// rows.
    /// </summary>
    public class OptionsView
    {
        public bool ShowAutoFilterRow { get; set; }
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowGroupPanel { get; set; } = true;
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumn : Component
    {
        public string Caption { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Name { get; set; }
        public bool Visible { get; set; }
        public int VisibleIndex { get; set; } = -1;
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public FormatInfo GroupFormat { get; } = new FormatInfo();
    }

    public class GridColumnCollection : List<GridColumn> { }

    public class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool ReadOnly { get; set; }
    }

    public class FormatInfo
    {
        public FormatType FormatType { get; set; }
    }
}
