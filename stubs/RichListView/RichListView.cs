// Stand-in for the third-party RicherComponents RichListView control, built on WinForms' ListView.
// This file: the control. It is a details-view ListView that draws its own rows (images, check
// boxes, fonts and colours per cell, cells spanning columns) and keeps its rows in Items, of
// which the shown ones are also ListView rows. Settings that only change looks hold their value.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using RicherComponents.Controls.RLVCommon;

namespace RicherComponents.Controls.RichListViewNS
{
    public class RichListView : ListView
    {
        private const int WM_PAINT = 0x000F;
        private const int CheckBoxSize = 13;

        private readonly RLVItemCollection items;
        private readonly RLVColumnCollection columns;
        // A ListView row is as tall as its small images: this empty list sets ItemHeight.
        private readonly ImageList rowHeightImages = new ImageList();
        // Mono's ListView draws its rows on an inner control; AfterDrawRows draws on that one.
        private readonly Control rowArea;
        private int itemHeight;
        private ImageList imageList;
        private bool headerVisible = true;
        private bool transparentBack;
        private bool raiseAfterSelect = true;
        private RLVColumn lastSortColumn;

        public RichListView()
        {
            View = View.Details;
            OwnerDraw = true;
            FullRowSelect = true;
            HideSelection = false;
            items = new RLVItemCollection(this);
            columns = new RLVColumnCollection(this);
            ItemHeight = 16;

            FieldInfo rowAreaField = typeof(ListView).GetField("item_control", BindingFlags.NonPublic | BindingFlags.Instance);
            rowArea = rowAreaField?.GetValue(this) as Control;
            if (rowArea != null)
                rowArea.Paint += (sender, e) => RaiseAfterDrawRows(e.Graphics);
        }

        public event EventHandler<RLVItemSelectionEventArgs> AfterSelect;
        public event EventHandler<RLVClickedEventArgs> ItemClicked;
        public new event EventHandler<RLVItemCheckEventArgs> ItemCheck;
        public event EventHandler<RLVDrawArgs> AfterDrawRows;

        public new RLVItemCollection Items => items;

        public new RLVSelectedItemCollection SelectedItems => new RLVSelectedItemCollection(this);

        public new RLVColumnCollection Columns => columns;

        /// <summary>The height of every shown row, in pixels.</summary>
        public int ItemHeight
        {
            get { return itemHeight; }
            set
            {
                itemHeight = value;
                rowHeightImages.ImageSize = new Size(1, Math.Max(1, Math.Min(256, value)));
                SmallImageList = null;
                SmallImageList = rowHeightImages;
            }
        }

        /// <summary>The images that cells and headers show by ImageIndex.</summary>
        public ImageList ImageList
        {
            get { return imageList; }
            set { imageList = value; Invalidate(true); }
        }

        public bool HeaderVisible
        {
            get { return headerVisible; }
            set
            {
                headerVisible = value;
                HeaderStyle = value ? ColumnHeaderStyle.Clickable : ColumnHeaderStyle.None;
            }
        }

        /// <summary>A ListView cannot be see-through: a transparent colour shows the parent's colour.</summary>
        public override Color BackColor
        {
            get { return base.BackColor; }
            set
            {
                transparentBack = value.A < 255;
                base.BackColor = transparentBack ? ParentColor() : value;
            }
        }

        /// <summary>The last shown row, or Nothing.</summary>
        public RLVItem BottomItem
        {
            get
            {
                ListView.ListViewItemCollection rows = base.Items;
                return rows.Count == 0 ? null : (RLVItem)rows[rows.Count - 1].Tag;
            }
        }

        // Colours used when drawing rows.
        public Color SelectionColor { get; set; } = SystemColors.Highlight;
        public Color SelectedTextColor { get; set; } = SystemColors.HighlightText;
        public Color UnfocusedSelectionColor { get; set; } = SystemColors.Control;
        public Color UnfocusedSelectionTextColor { get; set; } = SystemColors.ControlText;
        public Color AlternateBackground { get; set; } = Color.WhiteSmoke;
        public bool AlternatingColors { get; set; }

        // Looks only: these hold their value.
        public ImageList CheckBoxImageList { get; set; }
        public int HeaderHeight { get; set; }
        public Color HotTrackingColor { get; set; }
        public DashStyle GridLineStyle { get; set; }
        public int HorizontalGridLineSize { get; set; }
        public int VerticalGridLineSize { get; set; }
        public bool ShowFocusRect { get; set; }
        public bool DrawSortArrows { get; set; }
        public bool DrawToEnd { get; set; }
        public bool SnapLastColumn { get; set; }
        public bool AllowColumnResizing { get; set; } = true;
        public RLVControlStyles ControlStyle { get; set; }
        public RLVShadedColumnModes ShadedColumnMode { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }

        public void ClearSelection()
        {
            ListViewItem[] rows = new ListViewItem[base.SelectedItems.Count];
            base.SelectedItems.CopyTo(rows, 0);
            foreach (ListViewItem row in rows)
                row.Selected = false;
        }

        public void EnsureVisible(RLVItem item)
        {
            if (item.List == this && item.Shown)
                base.EnsureVisible(item.Row.Index);
        }

        public new void EnsureVisible(int index)
        {
            EnsureVisible(items[index]);
        }

        public new RLVItem GetItemAt(int x, int y)
        {
            return RowAt(new Point(x, y));
        }

        internal void ShowOrHideRow(RLVItem item)
        {
            if (item.Shown)
                base.Items.Insert(items.RowIndexAt(items.IndexOf(item)), item.Row);
            else if (item.Row.ListView == this)
                base.Items.Remove(item.Row);
        }

        internal void RowChanged(RLVItem item)
        {
            if (item.Shown)
                Invalidate(true);
        }

        internal void RaiseItemCheck(RLVItem item, CheckState newValue)
        {
            ItemCheck?.Invoke(this, new RLVItemCheckEventArgs(item, newValue));
        }

        /// <summary>Stable sort of the rows on one column's text; the selection is kept.</summary>
        internal void SortOn(int columnIndex, bool ignoreCase, bool descending)
        {
            StringComparer comparer = StringComparer.Create(CultureInfo.CurrentCulture, ignoreCase);
            List<RLVItem> ordered = descending
                ? items.OrderByDescending(item => CellText(item, columnIndex), comparer).ToList()
                : items.OrderBy(item => CellText(item, columnIndex), comparer).ToList();
            List<RLVItem> selected = new List<RLVItem>(SelectedItems);

            BeginUpdate();
            raiseAfterSelect = false;
            try
            {
                base.Items.Clear();
                items.Reorder(ordered);
                foreach (RLVItem item in ordered)
                {
                    if (item.Shown)
                        base.Items.Add(item.Row);
                }
                foreach (RLVItem item in selected)
                    item.Selected = true;
            }
            finally
            {
                raiseAfterSelect = true;
                EndUpdate();
            }
        }

        private Color ParentColor()
        {
            for (Control parent = Parent; parent != null; parent = parent.Parent)
            {
                if (parent.BackColor.A == 255)
                    return parent.BackColor;
            }
            return SystemColors.Window;
        }

        private static string CellText(RLVItem item, int columnIndex)
        {
            return columnIndex < item.SubItems.Count ? item.SubItems[columnIndex].Text : "";
        }

        private RLVItem RowAt(Point point)
        {
            foreach (ListViewItem row in base.Items)
            {
                if (row.Bounds.Contains(point))
                    return (RLVItem)row.Tag;
            }
            return null;
        }

        /// <summary>The column under x within a row, or -1; left is where that column starts.</summary>
        private int ColumnAt(Rectangle rowBounds, int x, out int left)
        {
            left = rowBounds.X;
            for (int i = 0; i < columns.Count; i++)
            {
                int width = ((ColumnHeader)columns[i]).Width;
                if (x >= left && x < left + width)
                    return i;
                left += width;
            }
            return -1;
        }

        private void RaiseAfterDrawRows(Graphics graphics)
        {
            if (AfterDrawRows == null)
                return;
            Rectangle area = ClientRectangle;
            if (HeaderStyle != ColumnHeaderStyle.None && columns.Count > 0)
            {
                int headerHeight = Font.Height + 5;
                area = new Rectangle(area.X, area.Y + headerHeight, area.Width, Math.Max(0, area.Height - headerHeight));
            }
            AfterDrawRows(this, new RLVDrawArgs(graphics, area));
        }

        protected override void WndProc(ref Message m)
        {
            base.WndProc(ref m);
            if (m.Msg == WM_PAINT && rowArea == null && AfterDrawRows != null)
            {
                using (Graphics graphics = CreateGraphics())
                    RaiseAfterDrawRows(graphics);
            }
        }

        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (transparentBack)
                base.BackColor = ParentColor();
        }

        protected override void OnParentBackColorChanged(EventArgs e)
        {
            base.OnParentBackColorChanged(e);
            if (transparentBack)
                base.BackColor = ParentColor();
        }

        protected override void OnItemSelectionChanged(ListViewItemSelectionChangedEventArgs e)
        {
            base.OnItemSelectionChanged(e);
            if (e.IsSelected && raiseAfterSelect)
            {
                RLVSelectedItemCollection selected = SelectedItems;
                RLVItem[] selection = new RLVItem[selected.Count];
                for (int i = 0; i < selection.Length; i++)
                    selection[i] = selected[i];
                AfterSelect?.Invoke(this, new RLVItemSelectionEventArgs(selection));
            }
        }

        /// <summary>A left click on a cell's check box toggles it; any click on a row raises ItemClicked.</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            RLVItem item = RowAt(e.Location);
            if (item != null)
            {
                if (e.Button == MouseButtons.Left)
                {
                    int column = ColumnAt(item.Row.Bounds, e.X, out int left);
                    if (column >= 0 && column < item.SubItems.Count && columns[column].CheckBoxes)
                    {
                        RLVSubItem cell = item.SubItems[column];
                        if (!cell.HideCheckbox && !cell.DisableCheckbox && e.X < left + CheckBoxSize + 4)
                            cell.Checked = !cell.Checked;
                    }
                }
                ItemClicked?.Invoke(this, new RLVClickedEventArgs(item));
            }
            base.OnMouseUp(e);
        }

        protected override void OnColumnClick(ColumnClickEventArgs e)
        {
            base.OnColumnClick(e);
            RLVColumn column = columns[e.Column];
            if (column.SortType != SortTypes.Text && column.SortType != SortTypes.Text_NonCaseSensitive)
                return;
            if (column == lastSortColumn)
                column.SortDirection = column.SortDirection == GSortDirectionTypes.Ascending ? GSortDirectionTypes.Descending : GSortDirectionTypes.Ascending;
            else
                column.SortDirection = GSortDirectionTypes.Ascending;
            lastSortColumn = column;
            column.Sort(this);
        }

        protected override void OnColumnWidthChanging(ColumnWidthChangingEventArgs e)
        {
            base.OnColumnWidthChanging(e);
            if (!columns[e.ColumnIndex].Visible)
            {
                e.Cancel = true;
                e.NewWidth = 0;
            }
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            Invalidate(true);
        }

        protected override void OnLostFocus(EventArgs e)
        {
            base.OnLostFocus(e);
            Invalidate(true);
        }

        protected override void OnDrawColumnHeader(DrawListViewColumnHeaderEventArgs e)
        {
            e.DrawBackground();
            RLVColumn column = columns[e.ColumnIndex];
            Rectangle bounds = Rectangle.Inflate(e.Bounds, -3, 0);
            if (HasImage(column.ImageIndex))
            {
                bounds = DrawImage(e.Graphics, column.ImageIndex, bounds, column.ImageAlignment);
                if (bounds.IsEmpty)
                    return;
            }
            TextFormatFlags flags = TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix | TextFormatFlags.SingleLine;
            if (column.TextAlign == HorizontalAlignment.Center)
                flags |= TextFormatFlags.HorizontalCenter;
            else if (column.TextAlign == HorizontalAlignment.Right)
                flags |= TextFormatFlags.Right;
            TextRenderer.DrawText(e.Graphics, column.Text, e.Font ?? Font, bounds, ForeColor, flags);
        }

        protected override void OnDrawItem(DrawListViewItemEventArgs e)
        {
            RLVItem item = (RLVItem)e.Item.Tag;
            bool selected = e.Item.Selected && (ContainsFocus || !HideSelection);
            Color back;
            if (selected)
                back = ContainsFocus ? SelectionColor : UnfocusedSelectionColor;
            else if (!item.BackColor.IsEmpty)
                back = item.BackColor;
            else if (AlternatingColors && e.ItemIndex % 2 == 1)
                back = AlternateBackground;
            else
                back = BackColor;
            Rectangle rowBounds = e.Bounds;
            using (SolidBrush brush = new SolidBrush(back))
                e.Graphics.FillRectangle(brush, rowBounds);

            int left = rowBounds.X;
            for (int i = 0; i < columns.Count; i++)
            {
                int width = ((ColumnHeader)columns[i]).Width;
                if (i >= item.SubItems.Count)
                    break;
                RLVSubItem cell = item.SubItems[i];
                int last = Math.Min(columns.Count - 1, i + Math.Max(1, cell.Span) - 1);
                for (int j = i + 1; j <= last; j++)
                    width += ((ColumnHeader)columns[j]).Width;
                if (width > 0)
                    DrawCell(e.Graphics, item, cell, columns[i], new Rectangle(left, rowBounds.Y, width, rowBounds.Height), selected);
                left += width;
                i = last;
            }
        }

        protected override void OnDrawSubItem(DrawListViewSubItemEventArgs e)
        {
            // The whole row is drawn in OnDrawItem.
        }

        private void DrawCell(Graphics graphics, RLVItem item, RLVSubItem cell, RLVColumn column, Rectangle bounds, bool selected)
        {
            Region clip = graphics.Clip;
            graphics.SetClip(bounds, CombineMode.Intersect);
            Rectangle content = Rectangle.Inflate(bounds, -2, -1);

            if (column.CheckBoxes && !cell.HideCheckbox)
            {
                Rectangle box = new Rectangle(content.X, content.Y + (content.Height - CheckBoxSize) / 2, CheckBoxSize, CheckBoxSize);
                ButtonState state = cell.Checked ? ButtonState.Checked : ButtonState.Normal;
                if (cell.DisableCheckbox)
                    state |= ButtonState.Inactive;
                ControlPaint.DrawCheckBox(graphics, box, state | ButtonState.Flat);
                content = new Rectangle(box.Right + 3, content.Y, Math.Max(0, content.Right - box.Right - 3), content.Height);
            }

            if (HasImage(cell.ImageIndex))
                content = DrawImage(graphics, cell.ImageIndex, content, cell.ImageAlignment);

            Color color = selected ? (ContainsFocus ? SelectedTextColor : UnfocusedSelectionTextColor)
                : !cell.ForeColor.IsEmpty ? cell.ForeColor
                : ForeColor;
            TextFormatFlags flags = TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix | TextFormatFlags.SingleLine
                | (cell.TextAlignment == GContentAlignment.BottomLeft ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter);
            if (!content.IsEmpty)
                TextRenderer.DrawText(graphics, cell.Text, cell.Font ?? item.Font ?? Font, content, color, flags);
            graphics.Clip = clip;
        }

        private bool HasImage(int index)
        {
            return imageList != null && index >= 0 && index < imageList.Images.Count;
        }

        /// <summary>
        /// Draws an image in the bounds and returns the room left for text: beside a left-aligned
        /// image, none beside a centred or right-aligned one (such a cell shows its image only).
        /// </summary>
        private Rectangle DrawImage(Graphics graphics, int index, Rectangle bounds, HorizontalAlignment alignment)
        {
            Size size = imageList.ImageSize;
            int x = alignment == HorizontalAlignment.Center ? bounds.X + (bounds.Width - size.Width) / 2
                : alignment == HorizontalAlignment.Right ? bounds.Right - size.Width
                : bounds.X;
            imageList.Draw(graphics, x, bounds.Y + (bounds.Height - size.Height) / 2, index);
            if (alignment != HorizontalAlignment.Left)
                return Rectangle.Empty;
            int textLeft = x + size.Width + 2;
            return new Rectangle(textLeft, bounds.Y, Math.Max(0, bounds.Right - textLeft), bounds.Height);
        }
    }
}
