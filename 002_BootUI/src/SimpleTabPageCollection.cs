using System;
using System.Collections;
using System.Drawing;

namespace Boot.UI
{
	/// <summary>
	/// The pages of a SimpleTabControl in tab order. It also lays out the tab rectangles.
	/// </summary>
	public class SimpleTabPageCollection : CollectionBase
	{
		#region Private Values

		private SimpleTabControl _Owner;
		private bool _Calculated;
		private int _LastCalculated;

		#endregion

		#region Constructor

		internal SimpleTabPageCollection( SimpleTabControl owner )
		{
			this._Owner = owner;
		}

		#endregion

		#region Public Methods

		public SimpleTabPage this[ int index ]
		{
			get
			{
				return (SimpleTabPage)this.List[ index ];
			}
		}

		public int Add( SimpleTabPage page )
		{
			return this.List.Add( page );
		}

		public void AddRange( SimpleTabPage[] pages )
		{
			foreach( SimpleTabPage page in pages )
				this.Add( page );
		}

		/// <summary>
		/// When the selected page is removed, the page that takes its place is shown.
		/// </summary>
		public void Remove( SimpleTabPage page )
		{
			bool selected = page == this._Owner.SelectedItem;
			int index = this.List.IndexOf( page );
			this.List.Remove( page );
			if( selected )
				this._Owner.SetInnerSelected( Math.Min( index , this.Count - 1 ) );
		}

		#endregion

		#region Collection Events

		/// <summary>
		/// An added page is hosted hidden in the items panel. The first page added is selected.
		/// </summary>
		protected override void OnInsertComplete( int index , object value )
		{
			base.OnInsertComplete( index , value );
			SimpleTabPage page = (SimpleTabPage)value;
			page.owner = this._Owner;
			page.Visible = false;
			page.Parent = this._Owner.ItemsParent;
			this._Calculated = false;
			if( this._Owner.SelectedItem == null )
				this._Owner.SelectedIndex = index;
			this._Owner.Invalidate();
		}

		protected override void OnRemoveComplete( int index , object value )
		{
			base.OnRemoveComplete( index , value );
			SimpleTabPage page = (SimpleTabPage)value;
			page.owner = null;
			page.Parent = null;
			this._Calculated = false;
			this._Owner.Invalidate();
		}

		#endregion

		#region Layout

		/// <summary>
		/// Whether the tab rectangles are up to date. Set to false to force a new layout.
		/// </summary>
		internal bool Calculated
		{
			get
			{
				return this._Calculated;
			}
			set
			{
				this._Calculated = value;
			}
		}

		/// <summary>
		/// Index of the last tab laid out in the strip.
		/// </summary>
		internal int LastCalculated
		{
			get
			{
				return this._LastCalculated;
			}
		}

		/// <summary>
		/// Lays the tabs out left to right from FirstVisible, each as wide as its bold text plus
		/// image and slope, or FixTabWidth. Neighbours overlap by 10 px. Tabs that do not fit in
		/// OnlyTabsArea, hidden tabs and tabs before FirstVisible get an empty rectangle.
		/// </summary>
		internal void Calculate( Graphics g )
		{
			Rectangle area = this._Owner.OnlyTabsArea;
			int left = area.X + 3;
			int x = left;
			bool full = false;
			this._LastCalculated = Math.Min( this._Owner.FirstVisible , this.Count - 1 );
			for( int i = 0 ; i < this.Count ; i++ )
			{
				SimpleTabPage page = this[ i ];
				page.TabRectangle = Rectangle.Empty;
				if( full || i < this._Owner.FirstVisible || !page.IsNeedToDraw )
					continue;
				int width = this._Owner.FixTabWidth;
				if( width <= 0 )
				{
					width = 6 + 20 + 4 + (int)Math.Ceiling( g.MeasureString( page.Text , this._Owner.selectedFont ).Width );
					if( page.ImageIndex != -1 )
						width += 20;
				}
				// The first tab is always laid out, even when it is wider than the strip.
				if( x + width > area.Right && x != left )
				{
					full = true;
					continue;
				}
				page.TabRectangle = new Rectangle( x , area.Y , width , area.Height );
				this._LastCalculated = i;
				x += width - 10;
			}
			this._Calculated = true;
		}

		/// <summary>
		/// The page whose tab contains the point, in control coordinates, or null.
		/// </summary>
		internal SimpleTabPage ItemFromPoint( Point pt )
		{
			foreach( SimpleTabPage page in this )
			{
				if( page.TabRectangle.Contains( pt ) )
					return page;
			}
			return null;
		}

		#endregion
	}
}
