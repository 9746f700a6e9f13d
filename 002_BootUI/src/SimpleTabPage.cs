using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Boot.UI
{
	/// <summary>
	/// One page of a SimpleTabControl. Its Text and ImageIndex are shown on its tab.
	/// </summary>
	[ToolboxItem(false)]
	[DefaultEvent("ActivatedTab")]
	public class SimpleTabPage : System.Windows.Forms.Panel
	{
		private static readonly object activatedTab = new object();

		#region Private Values

		internal SimpleTabControl owner;
		private Rectangle _TabRectangle = Rectangle.Empty;
		private int _ImageIndex = -1;
		private bool _IsNeedToDraw = true;

		#endregion

		#region Events

		/// <summary>
		/// Raised when the page becomes the selected page.
		/// </summary>
		public event EventHandler ActivatedTab
		{
			add
			{
				this.Events.AddHandler(SimpleTabPage.activatedTab, value );
			}
			remove
			{
				this.Events.RemoveHandler(SimpleTabPage.activatedTab, value );
			}
		}

		/// <summary>
		/// Called by the control on every page switch. Only activation raises ActivatedTab.
		/// </summary>
		internal void FireActivatedEvent( bool activated )
		{
			if( !activated )
				return;
			EventHandler eh = this.Events[SimpleTabPage.activatedTab] as EventHandler;
			if ( eh != null )
				eh( this , EventArgs.Empty );
		}

		#endregion

		#region Public Properties

		/// <summary>
		/// Gets or sets the text shown on the tab.
		/// </summary>
		[Browsable(true)]
		[EditorBrowsable(EditorBrowsableState.Always)]
		public override string Text
		{
			get
			{
				return base.Text;
			}
			set
			{
				base.Text = value;
				this.Relayout();
			}
		}

		/// <summary>
		/// Gets or sets the index of the tab image in the control's ImageList. -1 means none.
		/// </summary>
		[DefaultValue(-1)]
		public int ImageIndex
		{
			get
			{
				return this._ImageIndex;
			}
			set
			{
				if( this._ImageIndex == value )
					return;
				this._ImageIndex = value;
				this.Relayout();
			}
		}

		/// <summary>
		/// Gets or sets whether the tab is shown in the tab strip. A hidden tab cannot be selected.
		/// </summary>
		[DefaultValue(true)]
		public bool IsNeedToDraw
		{
			get
			{
				return this._IsNeedToDraw;
			}
			set
			{
				if( this._IsNeedToDraw == value )
					return;
				this._IsNeedToDraw = value;
				this.Relayout();
			}
		}

		/// <summary>
		/// Position of the page in its control's Tabs, or -1 when it is in none.
		/// </summary>
		[Browsable(false)]
		public int Index
		{
			get
			{
				if( this.owner == null )
					return -1;
				return ((System.Collections.IList)this.owner.Tabs).IndexOf( this );
			}
		}

		#endregion

		/// <summary>
		/// The tab's rectangle in control coordinates, set by the layout pass. Empty when the tab
		/// is not laid out.
		/// </summary>
		internal Rectangle TabRectangle
		{
			get
			{
				return this._TabRectangle;
			}
			set
			{
				this._TabRectangle = value;
			}
		}

		private void Relayout()
		{
			if( this.owner == null )
				return;
			this.owner.Tabs.Calculated = false;
			this.owner.Invalidate();
		}
	}
}
