// STAND-IN for ComponentOne C1List's C1Combo (C1.Win.C1List), over a plain WinForms combo box: it
// lists the first column of the table given as DataSource, and finds a row by a column's text.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1List
{
    public enum DropdownPositionEnum { Default, LeftDown, RightDown, LeftUp, RightUp }
    public enum LineStyleEnum { None }

    public class RowDivider
    {
        public Color Color { get; set; }
        public LineStyleEnum Style { get; set; }
    }

    public class C1Combo : ComboBox, ISupportInitialize
    {
        DataTable table;

        public new object DataSource
        {
            get { return table; }
            set
            {
                table = value as DataTable;
                DisplayMember = table != null && table.Columns.Count > 0 ? table.Columns[0].ColumnName : "";
                base.DataSource = table;
            }
        }

        /// <summary>The index of the first row from start whose column holds the text, or -1.</summary>
        public int FindStringExact(string text, int start, string column)
        {
            for (int i = Math.Max(start, 0); table != null && i < table.DefaultView.Count; i++)
                if (string.Equals(Convert.ToString(table.DefaultView[i][column]), text, StringComparison.OrdinalIgnoreCase)) return i;
            return -1;
        }

        public char AddItemSeparator { get; set; } = ';';
        public bool AutoCompletion { get; set; }
        public bool AutoDropDown { get; set; }
        public string Caption { get; set; } = "";
        public int CaptionHeight { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        public int ColumnCaptionHeight { get; set; }
        public int ColumnFooterHeight { get; set; }
        public int ColumnWidth { get; set; }
        public int ContentHeight { get; set; }
        public Color DeadAreaBackColor { get; set; }
        public DropdownPositionEnum DropdownPosition { get; set; }
        public Color EditorBackColor { get { return BackColor; } set { BackColor = value; } }
        public Font EditorFont { get { return Font; } set { Font = value; } }
        public Color EditorForeColor { get { return ForeColor; } set { ForeColor = value; } }
        public int EditorHeight { get; set; }
        public List<Image> Images { get; } = new List<Image>();
        public bool LimitToList { get; set; }
        public long MatchEntryTimeout { get; set; }
        public Cursor MouseCursor { get { return Cursor; } set { Cursor = value; } }
        public RowDivider RowDivider { get; } = new RowDivider();
        public Color RowSubDividerColor { get; set; }
        public bool SuperBack { get; set; }
        /// <summary>The vendor's saved layout; this stand-in keeps its own default look.</summary>
        public string PropBag { get; set; }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
