// Stand-in for the third-party RicherComponents RichListView control, built on WinForms' ListView.
// This file: the rows (RLVItem), their cells (RLVSubItem) and the row collections. A list keeps
// its own row list; each shown row has a ListView row behind it (Row), whose Tag is the RLVItem.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using RicherComponents.Controls.RLVCommon;

namespace RicherComponents.Controls.RichListViewNS
{
    /// <summary>
    /// A row. SubItems(0) is the row's text and carries its check box state. An ItemHeight of 0
    /// hides the row; every shown row has the list's ItemHeight.
    /// </summary>
    public class RLVItem
    {
        private Font font;
        private Color backColor = Color.Empty;
        private int? itemHeight;

        internal RLVItem(string text)
        {
            Row = new ListViewItem(text) { Tag = this };
            SubItems = new RLVSubItemCollection(this);
            SubItems.Add(text);
        }

        internal RichListView List { get; set; }

        internal ListViewItem Row { get; }

        internal bool Shown => List != null && itemHeight != 0;

        public RLVSubItemCollection SubItems { get; }

        public object Tag { get; set; }

        public string Text
        {
            get { return SubItems[0].Text; }
            set { SubItems[0].Text = value; }
        }

        public bool Checked
        {
            get { return SubItems[0].Checked; }
            set { SubItems[0].Checked = value; }
        }

        public bool Selected
        {
            get { return Shown && Row.Selected; }
            set
            {
                if (Shown)
                    Row.Selected = value;
            }
        }

        public Font Font
        {
            get { return font; }
            set { font = value; Changed(); }
        }

        public Color BackColor
        {
            get { return backColor; }
            set { backColor = value; Changed(); }
        }

        /// <summary>The text colour of the row's cells.</summary>
        public Color ForeColor
        {
            get { return SubItems[0].ForeColor; }
            set
            {
                foreach (RLVSubItem subItem in SubItems)
                    subItem.ForeColor = value;
            }
        }

        public int ItemHeight
        {
            get { return itemHeight ?? (List == null ? 0 : List.ItemHeight); }
            set
            {
                bool wasShown = Shown;
                itemHeight = value;
                if (List != null && wasShown != Shown)
                    List.ShowOrHideRow(this);
            }
        }

        internal void Changed()
        {
            List?.RowChanged(this);
        }

        /// <summary>A copy for another list, which cannot share this row.</summary>
        internal RLVItem Copy()
        {
            RLVItem copy = new RLVItem(Text)
            {
                Tag = Tag,
                font = font,
                backColor = backColor,
                itemHeight = itemHeight
            };
            copy.SubItems.Clear();
            foreach (RLVSubItem subItem in SubItems)
                copy.SubItems.Add(subItem.Copy(copy));
            return copy;
        }
    }

    /// <summary>A cell. Changes are drawn at once; Checked raises the list's ItemCheck first.</summary>
    public class RLVSubItem
    {
        private readonly RLVItem item;
        private string text;
        private int imageIndex = -1;
        private HorizontalAlignment imageAlignment;
        private GContentAlignment textAlignment;
        private Color foreColor = Color.Empty;
        private Font font;
        private bool isChecked;
        private bool hideCheckbox;
        private bool disableCheckbox;
        private int span = 1;

        internal RLVSubItem(RLVItem item, string text)
        {
            this.item = item;
            this.text = text ?? "";
        }

        public string Text
        {
            get { return text; }
            set { text = value ?? ""; item.Changed(); }
        }

        /// <summary>Index into the list's ImageList; -1 for none.</summary>
        public int ImageIndex
        {
            get { return imageIndex; }
            set { imageIndex = value; item.Changed(); }
        }

        public HorizontalAlignment ImageAlignment
        {
            get { return imageAlignment; }
            set { imageAlignment = value; item.Changed(); }
        }

        public GContentAlignment TextAlignment
        {
            get { return textAlignment; }
            set { textAlignment = value; item.Changed(); }
        }

        public Color ForeColor
        {
            get { return foreColor; }
            set { foreColor = value; item.Changed(); }
        }

        public Font Font
        {
            get { return font; }
            set { font = value; item.Changed(); }
        }

        public bool Checked
        {
            get { return isChecked; }
            set
            {
                if (value == isChecked)
                    return;
                item.List?.RaiseItemCheck(item, value ? CheckState.Checked : CheckState.Unchecked);
                isChecked = value;
                item.Changed();
            }
        }

        /// <summary>No check box is drawn in this cell, even in a check-box column.</summary>
        public bool HideCheckbox
        {
            get { return hideCheckbox; }
            set { hideCheckbox = value; item.Changed(); }
        }

        /// <summary>The check box is drawn greyed and cannot be clicked.</summary>
        public bool DisableCheckbox
        {
            get { return disableCheckbox; }
            set { disableCheckbox = value; item.Changed(); }
        }

        /// <summary>The number of columns this cell covers, from its own column on.</summary>
        public int Span
        {
            get { return span; }
            set { span = value; item.Changed(); }
        }

        internal RLVSubItem Copy(RLVItem owner)
        {
            return new RLVSubItem(owner, text)
            {
                imageIndex = imageIndex,
                imageAlignment = imageAlignment,
                textAlignment = textAlignment,
                foreColor = foreColor,
                font = font,
                isChecked = isChecked,
                hideCheckbox = hideCheckbox,
                disableCheckbox = disableCheckbox,
                span = span
            };
        }
    }

    public class RLVSubItemCollection : IEnumerable<RLVSubItem>
    {
        private readonly RLVItem item;
        private readonly List<RLVSubItem> subItems = new List<RLVSubItem>();

        internal RLVSubItemCollection(RLVItem item)
        {
            this.item = item;
        }

        public int Count => subItems.Count;

        public RLVSubItem this[int index] => subItems[index];

        public RLVSubItem Add(string text)
        {
            return Add(new RLVSubItem(item, text));
        }

        internal RLVSubItem Add(RLVSubItem subItem)
        {
            subItems.Add(subItem);
            item.Changed();
            return subItem;
        }

        internal void Clear()
        {
            subItems.Clear();
        }

        public IEnumerator<RLVSubItem> GetEnumerator() => subItems.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>The rows of a list, hidden ones included, in list order.</summary>
    public class RLVItemCollection : IEnumerable<RLVItem>
    {
        private readonly RichListView owner;
        private readonly List<RLVItem> items = new List<RLVItem>();

        internal RLVItemCollection(RichListView owner)
        {
            this.owner = owner;
        }

        public int Count => items.Count;

        public RLVItem this[int index] => items[index];

        /// <summary>The rows selected now (a snapshot; its Clear clears the selection).</summary>
        public RLVSelectedItemCollection SelectedItems => new RLVSelectedItemCollection(owner);

        public RLVItem Add(string text)
        {
            return Insert(items.Count, new RLVItem(text));
        }

        /// <summary>Adds the row; a row that belongs to another list is added as a copy.</summary>
        public RLVItem Add(RLVItem item)
        {
            return Insert(items.Count, item);
        }

        public RLVItem Insert(int index, RLVItem item)
        {
            if (item.List != null)
                item = item.Copy();
            items.Insert(index, item);
            item.List = owner;
            if (item.Shown)
                owner.ShowOrHideRow(item);
            return item;
        }

        public void Remove(RLVItem item)
        {
            if (item.List != owner)
                return;
            if (item.Shown)
                ((ListView)owner).Items.Remove(item.Row);
            items.Remove(item);
            item.List = null;
        }

        public void Clear()
        {
            ((ListView)owner).Items.Clear();
            foreach (RLVItem item in items)
                item.List = null;
            items.Clear();
        }

        public int IndexOf(RLVItem item) => items.IndexOf(item);

        public IEnumerator<RLVItem> GetEnumerator() => items.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        /// <summary>The number of shown rows before position index: the ListView row index there.</summary>
        internal int RowIndexAt(int index)
        {
            int rowIndex = 0;
            for (int i = 0; i < index; i++)
            {
                if (items[i].Shown)
                    rowIndex++;
            }
            return rowIndex;
        }

        /// <summary>Puts the rows in a new order, as sorting does.</summary>
        internal void Reorder(List<RLVItem> ordered)
        {
            items.Clear();
            items.AddRange(ordered);
        }
    }

    /// <summary>
    /// The rows selected when it was taken, in list order. Rows may be removed from the list while
    /// it is walked.
    /// </summary>
    public class RLVSelectedItemCollection : IEnumerable<RLVItem>
    {
        private readonly RichListView owner;
        private readonly List<RLVItem> selected = new List<RLVItem>();

        internal RLVSelectedItemCollection(RichListView owner)
        {
            this.owner = owner;
            foreach (RLVItem item in owner.Items)
            {
                if (item.Selected)
                    selected.Add(item);
            }
        }

        public int Count => selected.Count;

        public RLVItem this[int index] => selected[index];

        /// <summary>Clears the list's selection.</summary>
        public void Clear()
        {
            owner.ClearSelection();
            selected.Clear();
        }

        public IEnumerator<RLVItem> GetEnumerator() => selected.GetEnumerator();

        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
