// Stand-in for the third-party RicherComponents RichListView control, built on WinForms' ListView.
// This file: the enums and event arguments that DalvaBex names. Only the members the program uses
// are here; enum values nobody casts from a number are left to the compiler.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace RicherComponents.Controls.RLVCommon
{
    /// <summary>How a column sorts: Text and Text_NonCaseSensitive sort on a header click.</summary>
    public enum SortTypes
    {
        None,
        NotSet,
        Text,
        Text_NonCaseSensitive
    }

    /// <summary>Ascending is 0, so code that assigns False asks for ascending order.</summary>
    public enum GSortDirectionTypes
    {
        Ascending = 0,
        Descending = 1
    }

    /// <summary>Where a cell's text sits. DalvaBex casts 0 (plain cells) and 7 (section-header rows).</summary>
    public enum GContentAlignment
    {
        MiddleLeft = 0,
        BottomLeft = 7
    }

    /// <summary>Kept on the column only; the stand-in embeds no controls.</summary>
    public enum GEmbeddedControlTypes
    {
        None,
        Control
    }

    /// <summary>Kept on the column only; the stand-in embeds no controls.</summary>
    public enum GEmbeddedDisplayConditions
    {
        None,
        Subitem_Editing
    }
}

namespace RicherComponents.Controls.RichListViewNS
{
    /// <summary>Look only: the value is kept.</summary>
    public enum RLVShadedColumnModes
    {
        None = 0,
        NotSet,
        ShadedNone,
        All,
        AllColumns,
        FirstColumn,
        ItemsWithImages,
        HorizontalGradient,
        AlwaysShade,
        PreserveVisibleAreaColors,
        AramisFloatingBand,
        RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
    }

    /// <summary>Look only: the value is kept; check boxes are always drawn as standard boxes.</summary>
    public enum RLVCheckBoxTypes
    {
        Standard
    }

    /// <summary>Look only: the value is kept.</summary>
    [Flags]
    public enum RLVControlStyles
    {
        None = 0,
        DoubleBuffer = 1,
        Custom = 2
    }

    /// <summary>AfterSelect: raised when a row becomes selected; Items holds the selection then.</summary>
    public class RLVItemSelectionEventArgs : EventArgs
    {
        public RLVItemSelectionEventArgs(RLVItem[] items)
        {
            Items = items;
        }

        public RLVItem[] Items { get; }
    }

    /// <summary>ItemClicked: raised when a mouse button is released over a row.</summary>
    public class RLVClickedEventArgs : EventArgs
    {
        public RLVClickedEventArgs(RLVItem item)
        {
            Item = item;
        }

        public RLVItem Item { get; }
    }

    /// <summary>ItemCheck: raised before a check box changes; NewCheckValue is the value it gets.</summary>
    public class RLVItemCheckEventArgs : EventArgs
    {
        public RLVItemCheckEventArgs(RLVItem item, CheckState newCheckValue)
        {
            Item = item;
            NewCheckValue = newCheckValue;
        }

        public RLVItem Item { get; }
        public CheckState NewCheckValue { get; }
    }

    /// <summary>AfterDrawRows: raised after the rows are drawn, to draw on top of them.</summary>
    public class RLVDrawArgs : EventArgs
    {
        public RLVDrawArgs(Graphics graphics, Rectangle clientRect)
        {
            Graphics = graphics;
            ClientRect = clientRect;
        }

        public Graphics Graphics { get; }
        public Rectangle ClientRect { get; }
        public bool FinishedDrawing { get; set; }
    }
}
