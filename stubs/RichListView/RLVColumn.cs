// Stand-in for the third-party RicherComponents RichListView control, built on WinForms' ListView.
// This file: RLVColumn (a ColumnHeader with the extra settings DalvaBex uses) and its collection.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using RicherComponents.Controls.RLVCommon;

namespace RicherComponents.Controls.RichListViewNS
{
    /// <summary>
    /// A column. A hidden column stays in the list at width 0 and keeps its width for when it is
    /// shown again. CheckBoxes draws a check box in each cell of the column.
    /// </summary>
    public class RLVColumn : ColumnHeader
    {
        private bool visible = true;
        private int hiddenWidth;
        private int imageIndex = -1;

        public new int Width
        {
            get { return visible ? base.Width : hiddenWidth; }
            set
            {
                if (visible)
                    base.Width = value;
                else
                    hiddenWidth = value;
            }
        }

        public bool Visible
        {
            get { return visible; }
            set
            {
                if (value == visible)
                    return;
                if (value)
                {
                    visible = true;
                    base.Width = hiddenWidth;
                }
                else
                {
                    hiddenWidth = base.Width;
                    visible = false;
                    base.Width = 0;
                }
            }
        }

        /// <summary>Index into the list's ImageList, drawn in the header; -1 for none.</summary>
        public new int ImageIndex
        {
            get { return imageIndex; }
            set { imageIndex = value; ListView?.Invalidate(true); }
        }

        public HorizontalAlignment ImageAlignment { get; set; }
        public bool CheckBoxes { get; set; }
        public RLVCheckBoxTypes CheckBoxStyle { get; set; }
        public SortTypes SortType { get; set; }
        public GSortDirectionTypes SortDirection { get; set; }
        public Type EmbeddedControlTemplateType { get; set; }
        public GEmbeddedControlTypes EmbeddedControlType { get; set; }
        public GEmbeddedDisplayConditions EmbeddedDisplayConditions { get; set; }

        /// <summary>Sorts the list's rows on this column's text, in SortDirection order.</summary>
        public void Sort(RichListView list)
        {
            list.SortOn(list.Columns.IndexOf(this), SortType == SortTypes.Text_NonCaseSensitive,
                SortDirection == GSortDirectionTypes.Descending);
        }
    }

    public class RLVColumnCollection : IEnumerable<RLVColumn>
    {
        private readonly RichListView owner;

        internal RLVColumnCollection(RichListView owner)
        {
            this.owner = owner;
        }

        private ListView.ColumnHeaderCollection Headers => ((ListView)owner).Columns;

        public int Count => Headers.Count;

        public RLVColumn this[int index] => (RLVColumn)Headers[index];

        public RLVColumn Add(string text) => Add(text, 60);

        public RLVColumn Add(string text, int width) => Add(text, width, ContentAlignment.MiddleLeft);

        /// <summary>Adds a column whose name and header text are both text.</summary>
        public RLVColumn Add(string text, int width, ContentAlignment alignment)
        {
            RLVColumn column = new RLVColumn { Name = text, Text = text, Width = width };
            switch (alignment)
            {
                case ContentAlignment.TopCenter:
                case ContentAlignment.MiddleCenter:
                case ContentAlignment.BottomCenter:
                    column.TextAlign = HorizontalAlignment.Center;
                    break;
                case ContentAlignment.TopRight:
                case ContentAlignment.MiddleRight:
                case ContentAlignment.BottomRight:
                    column.TextAlign = HorizontalAlignment.Right;
                    break;
            }
            Headers.Add(column);
            return column;
        }

        public void AddRange(RLVColumn[] columns)
        {
            Headers.AddRange(columns);
        }

        public void Clear()
        {
            Headers.Clear();
        }

        internal int IndexOf(RLVColumn column) => Headers.IndexOf(column);

        public IEnumerator<RLVColumn> GetEnumerator()
        {
            foreach (ColumnHeader header in Headers)
                yield return (RLVColumn)header;
        }

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
