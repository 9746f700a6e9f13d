/*
 * Custom-painted tab strip that draws tab shapes along the top or bottom edge, hosts the selected
 * page inside an inner panel, and scrolls the tabs with two arrow icons. CalculateVariables
 * derives every layout rectangle from the size, layout, TabHeight, UpperSpace and
 * DrawLeftRightBack, so each setter that changes one of these calls it. Tab positions are
 * recomputed lazily: setters and resizes clear Tabs.Calculated, and the next paint calls
 * Tabs.Calculate. A click or an assignment to SelectedIndex is validated and then passed to
 * SetInnerSelected, which swaps pages either at once or with a slide or fade, before
 * SelectedIndexChanged is raised. In UserDraw mode the tab shapes are handed to DrawItem handlers
 * instead of being painted here.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.IO;
using System.Threading;


namespace Boot.UI
{
	/// <summary>
	/// Summary description for SimpleTabControl.
	/// </summary>
	[ToolboxBitmap(typeof(SimpleTabControl), "Resources.ToolboxIcon.bmp")]
	[Designer(typeof(SimpleTabControlDesigner), typeof(IDesigner))]
	[DefaultProperty("DrawMode")]
	[DefaultEvent("ActiveTabChanged")]
	public class SimpleTabControl : System.Windows.Forms.Control, ISupportInitialize
	{
		/// <summary>
		/// Keys into the control's Events list; each event's handlers are stored under its own key,
		/// so the two must stay distinct object instances.
		/// </summary>
		private static readonly object selectedIndexChanged = new object();
		private static readonly object drawItem = new object();

		#region Private Values
		private ImageList _ImageList;
		private SimpleTabPageCollection _Tabs;
		/// <summary>
		/// Bold font used only for the selected tab's caption; SelectedTabFont replaces it, and
		/// Dispose disposes whatever font it holds at that time.
		/// </summary>
		internal Font selectedFont;
		/// <summary>
		/// Caption format shared by every tab: one line, vertically centred, and cut with an
		/// ellipsis when the text is wider than its rectangle.
		/// </summary>
		internal StringFormat textFormat;
		/// <summary>
		/// Index of the first tab considered for layout; the arrow icons move it and its setter
		/// stores a negative value as 0.
		/// </summary>
		private int _FirstVisible;
		private int _FixTabWidth;
		private bool _ShowTabsArea;
		private TabDrawMode _DrawMode;
		private bool _UserDraw;
		private AnimationMode _AnimationMode;

		#endregion

		#region Constructor

		public SimpleTabControl()
		{
			// Every paint goes through OnPaint into an off-screen buffer, and ResizeRedraw
			// repaints on each size change. SupportsTransparentBackColor must be set before
			// BackColor is assigned Color.Transparent below, or WinForms throws.
			SetStyle(ControlStyles.UserPaint | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor | ControlStyles.AllPaintingInWmPaint , true);
			SetStyle(ControlStyles.DoubleBuffer , true);

			// The collection is created before InitializeComponent sets Size, so the resize that
			// triggers can already mark the tab layout stale. itemsPanel is still null at that
			// point, which is why CalculateVariables checks it for null.
			_Tabs = new SimpleTabPageCollection(this);
			
			InitializeComponent();
			this.Font = new Font( "Tahoma" , 8 );
			this.TabStop = true;
			
			// Built from the Tahoma font assigned above; a later change of Font does not update
			// it, so the selected caption stays bold Tahoma until SelectedTabFont is set.
			selectedFont = new Font( this.Font , FontStyle.Bold );
			textFormat = new StringFormat( StringFormatFlags.NoWrap );
			textFormat.Alignment = StringAlignment.Near;
			textFormat.LineAlignment = StringAlignment.Center;
			textFormat.Trimming = StringTrimming.EllipsisCharacter;

			this.BackColor = Color.Transparent;
			leftRightImages = new ImageList();

			// If the resource is missing, leftRightImages stays empty. DrawIcons then draws
			// nothing because it needs exactly two images, while clicks on the arrow rectangles
			// still scroll.
			Stream myStream = this.GetType().Assembly.GetManifestResourceStream("Boot.UI.Resources.TabIcons.bmp");
			if (myStream!=null) 
			{
				// White pixels become transparent, and AddStrip splits the strip into images of
				// the list's ImageSize (16x16 by default). The strip must therefore yield exactly
				// two images for DrawIcons to run.
				Image arrowStrip = Image.FromStream(myStream);
				((Bitmap)arrowStrip).MakeTransparent( Color.White );
				leftRightImages.Images.AddStrip(arrowStrip);
				myStream.Close();
				myStream = null;
			}
			// Parent of the selected page; CalculateVariables keeps its bounds equal to PanelArea.
			itemsPanel = new Panel();
			itemsPanel.BackColor = Color.Transparent;
			this.Controls.Add( itemsPanel );

			// One fade overlay is created here and reused for every fade animation.
			fadeForm = new FadeForm();

			CalculateVariables();
		}

		#endregion

		#region OnPaint

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint (e);
			this.DrawControl( e.Graphics );
		}

		/// <summary>
		/// Paints at once, outside the normal paint cycle, through a Graphics from CreateGraphics;
		/// does nothing while the control is hidden.
		/// </summary>
		internal void DrawControl()
		{
			if( !this.Visible )
				return;
			using( Graphics g = this.CreateGraphics() )
				DrawControl( g );
		}

		#endregion

		/// <summary>
		/// Hidden from the designer and the property grid; it still returns the base collection,
		/// which holds itemsPanel.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		new public System.Windows.Forms.Control.ControlCollection Controls
		{
			get
			{
				return base.Controls;
			}
		}

		#region DrawControl
		
		/// <summary>
		/// Paint order matters: tab layout if stale, the tabs-area fill, the panel fill, the
		/// unselected tabs, then the selected tab last so it overlaps its neighbours, then the
		/// border lines, and the arrow icons on top.
		/// </summary>
		internal void DrawControl( Graphics g )
		{
			if( !Visible )
				return;
			// Tab positions are computed only here, with the paint Graphics, after any setter or
			// resize has cleared Calculated.
			if( !this.Tabs.Calculated )
				this.Tabs.Calculate( g );
			Brush brush = null;

			if( this.ShowTabsArea )
			{
				brush = new SolidBrush(this.TabsBackColor);
				Rectangle tabAreaRect = new Rectangle( 1 , 1 , this.Width - 2 , this.UpperSpace + this.TabHeight );
				g.FillRectangle( brush , tabAreaRect  );
			}

			
			// The gradient spans the whole ClientRectangle, as does the selected tab's brush in
			// DrawTab, so the selected tab and the panel form one continuous gradient.
			if( DrawMode == TabDrawMode.Normal )
				brush = new SolidBrush(this.SelectedTabColor);
			else
				brush = new LinearGradientBrush( this.ClientRectangle , this.SelectedTabColor  , this.TabGradientColor , LinearGradientMode.Vertical );
			g.FillRectangle( brush , PanelArea );
			brush.Dispose();

			// The selected tab is skipped here and drawn after the loop so its outline lies over
			// the neighbouring tabs.
			for( int i = 0 ; i < this.Tabs.Count ; i++ )
			{
				if( i != this.SelectedIndex )
					this.DrawTab( g , this.Tabs[i] );
			}
			if( this.SelectedItem != null )
				this.DrawTab( g , this.SelectedItem );

			Pen pen = new Pen(this.BorderColor);
			// The baseline is drawn in two pieces, from x=0 to just past TabArea.X and from the
			// right edge of the last laid-out tab to the control's width; the part under the tabs
			// is left to DrawTab. With UpperSpace 5 and TabHeight 20 in Top layout the baseline
			// sits at y=25.
			if( this.Tabs.Count > 0 )
			{
				if( this._TabsLayout == TabsLayout.Top )
				{
					g.DrawLine( pen , 0 , this.TabArea.Y + this.TabHeight , this.TabArea.X+3 , this.TabArea.Y + this.TabHeight );
					// Uses Tabs.LastCalculated as an index, so after Calculate it must be a valid
					// tab index whenever Count is above zero.
					g.DrawLine( pen , this.Tabs[this.Tabs.LastCalculated].TabRectangle.Right , this.Tabs[this.Tabs.LastCalculated].TabRectangle.Bottom , this.Width , this.Tabs[this.Tabs.LastCalculated].TabRectangle.Bottom );
				}
				else
				{
					g.DrawLine( pen , 0 , this.PanelArea.Bottom , this.TabArea.X+3 , this.PanelArea.Bottom );
					g.DrawLine( pen , this.Tabs[this.Tabs.LastCalculated].TabRectangle.Right , this.Tabs[this.Tabs.LastCalculated].TabRectangle.Top , this.Width , this.Tabs[this.Tabs.LastCalculated].TabRectangle.Top );
				}
			}
			else
			{
				if( this._TabsLayout == TabsLayout.Top )
					g.DrawLine( pen , 0 , this.TabArea.Y + this.TabHeight , this.Width , this.TabArea.Y + this.TabHeight );
				else
					g.DrawLine( pen , 0 , this.PanelArea.Bottom+1 , this.Width , this.PanelArea.Bottom+1 );
			}

			// With the tabs area shown, the whole control gets a frame; otherwise only the three
			// outer sides of the page panel are drawn and the tab strip stays unframed.
			if( this.ShowTabsArea )
				g.DrawRectangle( pen , 0 , 0 , this.Width - 1 , this.Height - 1 );
			else
			{
				if( this._TabsLayout == TabsLayout.Top )
				{
					g.DrawLine( pen , 0 , this.TabArea.Y + this.TabHeight , 0 , this.Height );
					g.DrawLine( pen , 0 , this.Height - 1 , this.Width , this.Height - 1 );
					g.DrawLine( pen , this.Width - 1 , this.Height , this.Width - 1 , this.TabArea.Y + this.TabHeight );
				}
				else
				{
					g.DrawLine( pen , 0 , 0 , 0 , this.PanelArea.Bottom );
					g.DrawLine( pen , 0 , 0 , this.Width , 0 );
					g.DrawLine( pen , this.Width - 1 , this.PanelArea.Bottom , this.Width - 1 , 0 );
				}
			}
			pen.Dispose();

			this.DrawIcons( g );
		}

		#endregion

		/// <summary>
		/// Builds a five-point tab outline with a 3px bevel on the outer left corner and a 20px
		/// slant on the right. For a Top tab at (10,5,100,20) the points are
		/// (10,25),(10,8),(13,5),(90,5),(110,25); Bottom layout mirrors this vertically.
		/// </summary>
		internal void DrawTab( Graphics g , SimpleTabPage item )
		{
			// Tabs that the layout did not place (left with an empty rectangle) are not drawn at
			// all.
			if( item.TabRectangle == Rectangle.Empty )
				return;

			Brush brush;
			
			if( DrawMode == TabDrawMode.Normal )
			{
				if( item == SelectedItem )
					brush = new SolidBrush(this.SelectedTabColor);
				else
					brush = new SolidBrush(this.TabColor);
			}
			else
			{
				// Only the selected tab takes its gradient from the whole client area, matching
				// the panel; the others get a gradient confined to their own rectangle.
				if( item == SelectedItem )
					brush = new LinearGradientBrush( this.ClientRectangle , this.SelectedTabColor  , this.TabGradientColor , LinearGradientMode.Vertical );
				else
					brush = new LinearGradientBrush( item.TabRectangle , this.TabColor , this.TabGradientColor , LinearGradientMode.Vertical );
			}

			Point[] points = new Point[5];
			if( this._TabsLayout == TabsLayout.Top )
			{
				points[0] = new Point( item.TabRectangle.X                , item.TabRectangle.Bottom  );
				points[1] = new Point( item.TabRectangle.X                , item.TabRectangle.Top + 3 );
				points[2] = new Point( item.TabRectangle.X + 3            , item.TabRectangle.Top     );
				points[3] = new Point( item.TabRectangle.Right - 20       , item.TabRectangle.Top );
				points[4] = new Point( item.TabRectangle.Right            , item.TabRectangle.Bottom  );
			}
			else
			{
				points[0] = new Point( item.TabRectangle.X                , item.TabRectangle.Top     );
				points[1] = new Point( item.TabRectangle.X                , item.TabRectangle.Bottom - 3 );
				points[2] = new Point( item.TabRectangle.X + 3            , item.TabRectangle.Bottom  );
				points[3] = new Point( item.TabRectangle.Right - 20       , item.TabRectangle.Bottom );
				points[4] = new Point( item.TabRectangle.Right            , item.TabRectangle.Top  );
			}
			
			if( !this.UserDraw )
			{
				g.FillPolygon( brush , points );

				Pen pen = new Pen(this.BorderColor);
				// The selected tab is outlined on every side except its base, which is redrawn in
				// the panel colour over the baseline so the tab merges into the panel. In Bottom
				// layout with a gradient, the panel gradient ends in TabGradientColor, so that
				// colour is used.
				if( item != this.SelectedItem )
					g.DrawPolygon( pen , points );
				else
				{
					g.DrawLine( pen , points[0] , points[1] );
					g.DrawLine( pen , points[1] , points[2] );
					g.DrawLine( pen , points[2] , points[3] );
					g.DrawLine( pen , points[3] , points[4] );
					if( this._TabsLayout == TabsLayout.Top )
						g.DrawLine( new Pen( this.SelectedTabColor ) , points[4] , points[0] );
					else
						g.DrawLine( new Pen( this.DrawMode == TabDrawMode.Normal ? this.SelectedTabColor : this.TabGradientColor ) , points[4] , points[0] );
				}
				pen.Dispose();

				// The image is drawn only when ImageList holds that index, in a 16x16 box 6px from
				// the tab's left edge and vertically centred: with TabHeight 20 it sits 2px below
				// the strip's top.
				if( this.ImageList != null && item.ImageIndex > -1 && this.ImageList.Images.Count > item.ImageIndex )
				{
					if( this.TabsLayout == TabsLayout.Top )
						StaticPaint.DrawImage( g , this.ImageList.Images[item.ImageIndex] , new Rectangle( item.TabRectangle.X + 6 , this.UpperSpace + (this.TabHeight-16)/2 , 16 , 16 ) , false );
					else
						StaticPaint.DrawImage( g , this.ImageList.Images[item.ImageIndex] , new Rectangle( item.TabRectangle.X + 6 , this.PanelArea.Bottom + (this.TabHeight-16)/2 , 16 , 16 ) , false );						
				}
				// The text offset depends only on ImageIndex, not on whether an image was actually
				// drawn: 6px, or 26px with an index set.
				int leftSpace = 6;
				if( item.ImageIndex != -1 )
					leftSpace += 20;

				// The text excludes the 20px slanted part on the right: a 100px-wide tab with an
				// image leaves 100-20-26 = 54px for its caption.
				Rectangle textRect = new Rectangle( item.TabRectangle.X + leftSpace , item.TabRectangle.Y , item.TabRectangle.Width - 20 - leftSpace , item.TabRectangle.Height );
				// Disabled tabs are written in mid grey, and the selected tab in the bold font.
				if( item == this.SelectedItem )
					g.DrawString( item.Text , selectedFont , new SolidBrush(item.Enabled ? this.ForeColor : Color.FromArgb(128 , 128 , 128) ) , textRect , this.textFormat );
				else
					g.DrawString( item.Text , this.Font , new SolidBrush(item.Enabled ? this.ForeColor : Color.FromArgb(128 , 128 , 128) ) , textRect , this.textFormat );
				brush.Dispose();
			}
			else
			{
				// In UserDraw mode nothing is painted here; the prepared brush, outline points and
				// Graphics go to the DrawItem handlers, so nothing appears if none is attached.
				SimpleTabDrawItemEventArgs args = new SimpleTabDrawItemEventArgs( item , brush , points , g );
				this.OnDrawItem( args );
			}
		}

		/// <summary>
		/// Draws the scroll arrows, first on a tab-shaped backdrop when DrawLeftRightBack is set;
		/// returns unless the strip produced exactly two images.
		/// </summary>
		internal void DrawIcons( Graphics g )
		{
			if( this.leftRightImages == null || this.leftRightImages.Images.Count != 2 )
				return;
			
			if( DrawLeftRightBack )
			{
				Brush brush;
				if( this.DrawMode == TabDrawMode.Normal )
					brush = new SolidBrush( this.TabColor );
				else
				{
					if( this._TabsLayout == TabsLayout.Top )
						brush = new LinearGradientBrush( new Rectangle( 0 , this.UpperSpace ,  this.Width - 46 , this.TabHeight + this.UpperSpace ) ,  this.TabColor , this.TabGradientColor , LinearGradientMode.Vertical );
					else
						brush = new LinearGradientBrush( new Rectangle( 0 , this.PanelArea.Bottom ,  this.Width - 46 , this.TabHeight + this.UpperSpace ) ,  this.TabColor , this.TabGradientColor , LinearGradientMode.Vertical );
				}
				// Backdrop with a 10px slanted left edge, closed by repeating the first point.
				// With Width 568, UpperSpace 5 and TabHeight 20 the Top points are
				// (532,5),(567,5),(567,25),(522,25); in Bottom layout with Height 368 the y values
				// become 362 and 342.
				Point[] points = new Point[5];
				if( this._TabsLayout == TabsLayout.Top )
				{
					points[0] = new Point( this.Width - 36 , this.UpperSpace );
					points[1] = new Point( this.Width - 1 , this.UpperSpace );
					points[2] = new Point( this.Width - 1 , this.UpperSpace + this.TabHeight );
					points[3] = new Point( this.Width - 46 , this.UpperSpace + this.TabHeight );
					points[4] = new Point( this.Width - 36 , this.UpperSpace );
				}	
				else if( _TabsLayout == TabsLayout.Bottom )
				{
					points[0] = new Point( this.Width - 36 , this.Height - this.UpperSpace - 1 );
					points[1] = new Point( this.Width - 1 , this.Height - this.UpperSpace - 1 );
					points[2] = new Point( this.Width - 1 , this.Height - (this.UpperSpace + this.TabHeight) - 1 );
					points[3] = new Point( this.Width - 46 , this.Height - (this.UpperSpace + this.TabHeight) - 1 );
					points[4] = new Point( this.Width - 36 , this.Height - this.UpperSpace - 1 );
				}

				g.FillPolygon( brush , points );
				Pen pen = new Pen(this.BorderColor);
				g.DrawPolygon( pen , points );
				pen.Dispose();
				brush.Dispose();
			}
			
			
			// Image 1 goes to the left arrow and image 0 to the right. The last argument is true
			// when scrolling that way would reveal no drawable tab.
			Image leftImage = leftRightImages.Images[1] ;

			if( leftImage != null )
				StaticPaint.DrawImage( g , leftImage , LeftIconRect , !this.NeedLeftIcon);
			
			leftImage = leftRightImages.Images[0] ;

			if( leftImage != null )
				StaticPaint.DrawImage( g , leftImage , RightIconRect , !this.NeedRightIcon);
		}

		// When resizing do the calculations.
		#region OnResize

		protected override void OnResize(EventArgs e)
		{
			// A size change makes both the layout rectangles and the tab positions stale;
			// ResizeRedraw then repaints.
			base.OnResize (e);
			if( this.Tabs != null )
				this.Tabs.Calculated = false;
			CalculateVariables();
		}

		#endregion
		
		// Select new tabpage when clicked.
		#region OnMouseDown

		protected override void OnMouseDown(MouseEventArgs e)
		{
			// Only the left button acts. A click inside OnlyTabsArea selects the tab under it or
			// does nothing, and never reaches the arrows, because OnlyTabsArea stops 38 or 46px
			// short of the right edge. With Width 568 it ends at x=524, and the arrows sit at 532
			// and 550.
			base.OnMouseDown (e);
			if( e.Button != MouseButtons.Left )
				return;
			if( this.OnlyTabsArea.Contains( e.X , e.Y ) )
			{
				for( int i = 0 ; i < this.Tabs.Count ; i++ )
				{
					if( this.Tabs[i].TabRectangle.Contains( e.X , e.Y ) )
					{
						// Goes through the SelectedIndex setter, which ignores tabs that are not
						// drawable and raises SelectedIndexChanged.
						this.SelectedIndex = i;
						return;
					}
				}
				return;
			}
			if( this.NeedLeftIcon )
			{
				if( this.LeftIconRect.Contains( e.X , e.Y ) )
				{
					// The arrows act only while NeedLeftIcon or NeedRightIcon is true; the setter
					// then keeps FirstVisible at 0 or above and marks the layout stale.
					this.FirstVisible--;
					return;
				}
			}

			if( this.NeedRightIcon )
			{
				if( this.RightIconRect.Contains( e.X , e.Y ) )
				{
					this.FirstVisible++;
				}
			}
		}

		/// <summary>
		/// Swaps the displayed page for index; the caller has already validated it. Without
		/// animation, and always in design mode, the change is immediate; Slide and Fade hand the
		/// old and new pages to the animation methods.
		/// </summary>
		internal void SetInnerSelected( int index )
		{
			if( this.AnimationMode == AnimationMode.None || this.DesignMode )
			{
				if( this.SelectedItem != null )
				{
					// The old page is hidden and told it was deactivated before the index changes,
					// so its handlers still see the old selection.
					this.SelectedItem.Visible = false;
					this.SelectedItem.FireActivatedEvent( false );
				}
				this._SelectedIndex = index;
				if( this.SelectedItem != null )
				{
					// The page lives inside itemsPanel, whose bounds equal PanelArea, so it is
					// placed at (0,0) with the panel's size and anchored on all sides to follow
					// later resizes.
					this.SelectedItem.Bounds = new Rectangle( new Point( 0 , 0 ) , this.PanelArea.Size );
					// In Gradient mode the page is transparent so the panel's gradient shows
					// through it.
					if( this.DrawMode == TabDrawMode.Normal )
						this.SelectedItem.BackColor = this.SelectedTabColor;
					else
						this.SelectedItem.BackColor = Color.Transparent;
					this.SelectedItem.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
					this.SelectedItem.Parent = this.ItemsParent;
					this.SelectedItem.Visible = true;
					this.SelectedItem.FireActivatedEvent( true );
				}
				this.Invalidate();
				return;
			}
			else if(  this.AnimationMode == AnimationMode.Slide )
			{
				if( !this.DesignMode )
				{
					SimpleTabPage oldSelected = this.SelectedItem;
					this._SelectedIndex = index;
					this.SlideAnimation( oldSelected , this.SelectedItem);
					return;
				}
			}
			else if(  this.AnimationMode == AnimationMode.Fade )
			{
				if( !this.DesignMode )
				{
					// The fade overlay copies the draw mode and takes either a gradient brush or a
					// flat colour. The brush is disposed only after FadeAnimation returns, by
					// which time the overlay has been hidden again.
					LinearGradientBrush fadeBrush = null;
					this.fadeForm.DrawMode = this.DrawMode;
					if( this.DrawMode == TabDrawMode.Gradient )
					{
						fadeBrush = new LinearGradientBrush( this.ClientRectangle , this.SelectedTabColor  , this.TabGradientColor , LinearGradientMode.Vertical );
						this.fadeForm.Brush = fadeBrush;
					}
					else
					{
						this.fadeForm.BackColor = this.SelectedTabColor;
					}
					SimpleTabPage oldSelected = this.SelectedItem;
					this._SelectedIndex = index;
					this.FadeAnimation( oldSelected , this.SelectedItem);
					if( fadeBrush != null )
						fadeBrush.Dispose();
				}
			}
		}

		/// <summary>
		/// Slides the new page down from above the panel on the calling thread, then hides the old
		/// one. The step grows by one pixel each pass, with 50ms pauses: for a 300px panel, top =
		/// -300 + k(k-1)/2 reaches 0 on pass 25, after 24 pauses, about 1.2 seconds.
		/// </summary>
		private void SlideAnimation( SimpleTabPage oldSelected , SimpleTabPage newSelected )
		{
			if( newSelected != null )
			{
				// Brought to front so the sliding page covers the old one, which stays visible
				// beneath it until the slide ends.
				newSelected.BringToFront();
				newSelected.Bounds = new Rectangle( new Point( 0 , 0 ) , this.PanelArea.Size );
				if( this.DrawMode == TabDrawMode.Normal )
					newSelected.BackColor = this.SelectedTabColor;
				else
					newSelected.BackColor = Color.Transparent;
				newSelected.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
				newSelected.Parent = this.ItemsParent;
				int top = -1*this.ItemsParent.Height;
				newSelected.Bounds = new Rectangle( 0 , top , this.ItemsParent.Width , this.ItemsParent.Height );
				newSelected.Visible = true;
				int i = 0;
				while( top < 0 )
				{
					top += i;
					if( top >= 0 )
						break;
					newSelected.Bounds = new Rectangle( 0 , top , this.ItemsParent.Width , this.ItemsParent.Height );
					i++;
					Thread.Sleep( 50 );
				}
				newSelected.Bounds = new Rectangle( new Point( 0 , 0 ) , this.PanelArea.Size );
				newSelected.FireActivatedEvent( true );
			}
			if( oldSelected != null )
			{
				oldSelected.Visible = false;
				oldSelected.FireActivatedEvent(false);
			}
			this.Invalidate( false );
		}

		/// <summary>
		/// Covers the panel with the fade overlay and raises its opacity by 0.02 per pass without
		/// any delay (about 50 passes), then hides the old page behind it, shows the new one and
		/// removes the overlay. With no old page, no overlay is shown.
		/// </summary>
		private void FadeAnimation( SimpleTabPage oldSelected , SimpleTabPage newSelected )
		{
			double opacity = 0;
			if( oldSelected != null )
			{
				fadeForm.Opacity = opacity;
				// The overlay is a separate form, so its bounds must be in screen coordinates,
				// converted from the panel's location in this control.
				Point loc = this.PointToScreen( this.ItemsParent.Location );
				fadeForm.Bounds = new Rectangle( loc.X , loc.Y , this.ItemsParent.Width , this.ItemsParent.Height );
				fadeForm.Show();
				while( opacity < 1 )
				{
					opacity += 0.02;
					if( opacity >= 1 || opacity < 0 )
						break;
					fadeForm.Opacity = opacity;
				}
				oldSelected.Visible = false;
				oldSelected.FireActivatedEvent(false);
			}
			this.fadeForm.Opacity = 1;
			if( newSelected != null )
			{
				opacity = 1;
				newSelected.Bounds = new Rectangle( new Point( 0 , 0 ) , this.PanelArea.Size );
				if( this.DrawMode == TabDrawMode.Normal )
					newSelected.BackColor = this.SelectedTabColor;
				else
					newSelected.BackColor = Color.Transparent;
				newSelected.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
				newSelected.Parent = this.ItemsParent;
				newSelected.Visible = true;
				if( newSelected != null )
					newSelected.FireActivatedEvent( true );
			}
			this.fadeForm.Visible = false;
			this.Invalidate( false );
		}


		#endregion

		#region Private Variables

		/// <summary>
		/// The panel that holds the current page; pages are parented to it rather than to the
		/// control.
		/// </summary>
		internal Panel ItemsParent
		{
			get
			{
				return this.itemsPanel;
			}
		}

		#region CalculateVariables

		/// <summary>
		/// Derives every layout rectangle from the size and settings. Top, Width 568, Height 368,
		/// UpperSpace 5, TabHeight 20: TabArea (2,5,564,20), arrows at (532,7) and (550,7),
		/// OnlyTabsArea (2,5,522,20), PanelArea (1,26,566,341). Bottom, same size: TabArea
		/// (2,343,564,20), PanelArea (1,1,566,341), OnlyTabsArea (2,342,522,20). Any other layout
		/// leaves the rectangles unchanged.
		/// </summary>
		private void CalculateVariables()
		{
			if( _TabsLayout == TabsLayout.Top  )
			{
				_TabArea = new Rectangle( 2 , this.UpperSpace , this.Width - 4 , TabHeight );
				
				int top = ((this.TabHeight - 16)/2) + this.UpperSpace;
				this._LeftIconRect = new Rectangle( this.Width-36 , top , 16 , 16 );
				this._RightIconRect = new Rectangle( this.Width-18 , top , 16 , 16 );
				
				// The arrow zone is 46px with its tab-shaped backdrop and 38px without, so
				// DrawLeftRightBack changes how wide the clickable tab area is.
				int tabSpace = 46;
				if( !this.DrawLeftRightBack )
					tabSpace = 38;
				this._OnlyTabsArea = new Rectangle( 2 , this.UpperSpace , this.Width - tabSpace , TabHeight );

				this._PanelArea = new Rectangle( 1 , this.TabHeight + this.UpperSpace + 1 , this.Width - 2 , this.Height - this.UpperSpace - this.TabHeight - 1 - 1 );
				if( itemsPanel != null )
					this.itemsPanel.Bounds = this._PanelArea;
				this._SelectableArea = new Rectangle( 0 , 0 , this.Width , this.TabHeight + this.UpperSpace );
				
			}
			else if( _TabsLayout == TabsLayout.Bottom )
			{

				_TabArea = new Rectangle( 2 , this.Height - UpperSpace - TabHeight , this.Width - 4 , TabHeight );
				
				int top = this.Height - TabHeight  - this.UpperSpace + (((this.TabHeight - 16)/2) );
				this._LeftIconRect = new Rectangle( this.Width-36 , top , 16 , 16 );
				this._RightIconRect = new Rectangle( this.Width-18 , top , 16 , 16 );
				
				int tabSpace = 46;
				if( !this.DrawLeftRightBack )
					tabSpace = 38;

				this._PanelArea = new Rectangle( 1 , 1 , this.Width - 2 , this.Height - this.UpperSpace - TabHeight - 1 - 1 );
				this._OnlyTabsArea = new Rectangle( 2 , this._PanelArea.Bottom , this.Width - tabSpace , TabHeight );
				if( itemsPanel != null )
					this.itemsPanel.Bounds = this._PanelArea;
				this._SelectableArea = new Rectangle( 0 , 0 , this.Width , this.TabHeight + this.UpperSpace );
			}
		}

		#endregion

		internal Rectangle SelectableArea
		{
			get
			{
				return this._SelectableArea;
			}
		}

		internal Rectangle TabArea
		{
			get
			{
				return this._TabArea;
			}
		}

		internal Rectangle OnlyTabsArea
		{
			get
			{
				return this._OnlyTabsArea;
			}
		}

		internal Rectangle LeftIconRect
		{
			get
			{
				return this._LeftIconRect;
			}
		}



		internal Rectangle PanelArea
		{
			get
			{
				return this._PanelArea;
			}
		}

		internal Rectangle RightIconRect
		{
			get
			{
				return this._RightIconRect;
			}
		}

		#endregion

		#region Dispose

		/// <summary>
		/// Releases the bold font, the caption format and the arrow image list, including a font
		/// assigned through SelectedTabFont.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
				this.selectedFont.Dispose();
				this.textFormat.Dispose();
				this.leftRightImages.Dispose();
				System.GC.SuppressFinalize( this );
			}
			base.Dispose( disposing );
		}

		#endregion

		/// <summary>
		/// Returns null for any index outside the collection, including -1. Setting it goes through
		/// SelectedIndex, so the same checks apply and the event is raised; null clears the
		/// selection.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DefaultValue(null)]
		public SimpleTabPage SelectedItem
		{
			get
			{
				if( _SelectedIndex < 0 || _SelectedIndex >= this.Tabs.Count )
					return null;
				return this.Tabs[ this.SelectedIndex ];
			}
			set
			{
				if( value == null )
				{
					this.SelectedIndex = -1;
					return;
				}
				this.SelectedIndex = value.Index;
			}
		}

		/// <summary>
		/// Handlers are kept in the Events list under the selectedIndexChanged key.
		/// </summary>
		public event EventHandler SelectedIndexChanged
		{
			add
			{
				this.Events.AddHandler(SimpleTabControl.selectedIndexChanged, value );
			}
			remove
			{
				this.Events.RemoveHandler(SimpleTabControl.selectedIndexChanged, value );
			}
		}

		protected virtual void OnSelectedIndexChanged()
		{
			EventHandler eh = this.Events[SimpleTabControl.selectedIndexChanged] as EventHandler;
			if ( eh != null )
				eh( this , EventArgs.Empty );
		}

		public event SimpleTabDrawItemEventHandler DrawItem
		{
			add
			{
				this.Events.AddHandler(SimpleTabControl.drawItem, value );
			}
			remove
			{
				this.Events.RemoveHandler(SimpleTabControl.drawItem, value );
			}
		}

		/// <summary>
		/// The only source of tab drawing when UserDraw is set.
		/// </summary>
		protected virtual void OnDrawItem( SimpleTabDrawItemEventArgs e )
		{
			SimpleTabDrawItemEventHandler eh = this.Events[SimpleTabControl.drawItem] as SimpleTabDrawItemEventHandler;
			if( eh != null )
				eh( this , e );
		}


		#region Public Properties

		/// <summary>
		/// Gets or sets selected index.
		/// By chaning the selected index new winform will appear.
		/// You should implement on the new winform all the event handlers.
		/// </summary>
		[DefaultValue(-1)]
		[Browsable(true)]
		public int SelectedIndex
		{
			get
			{
				return this._SelectedIndex;
			}
			// The checks ignore a repeated value, an index past the last tab, and a tab that is
			// not drawable; negative values pass, so -1 clears the selection. The event is raised
			// only after SetInnerSelected has finished, animation included.
			set
			{
				if( this._SelectedIndex == value )
					return;
				if( value > this.Tabs.Count - 1 )
					return;
				if( value > -1 && !this.Tabs[ value ].IsNeedToDraw )
					return;
				this.SetInnerSelected( value );
				this.OnSelectedIndexChanged();
			}
		}

		/// <summary>
		/// Setting Size here triggers OnResize before itemsPanel exists.
		/// </summary>
		private void InitializeComponent()
		{
			this.Name = "SimpleTabControl";
			this.Size = new System.Drawing.Size(568, 368);

		}

		/// <summary>
		/// Gets collection of the tabpages.
		/// You can not access to the controls it self.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public SimpleTabPageCollection Tabs
		{
			get
			{
				return this._Tabs;
			}
		}

		/// <summary>
		/// Gets or sets image list of tabs.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(null)]
		public ImageList ImageList
		{
			get
			{
				return this._ImageList;
			}
			set
			{
				this._ImageList = value;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Gets or sets upper space of tabs.
		/// </summary>
		[Category("Apperance")]
		[Browsable(true)]
		[DefaultValue(5)]
		public int UpperSpace
		{
			get
			{
				return this._UpperSpace;
			}
			// Both rectangle layout and tab positions depend on UpperSpace, so both are refreshed
			// before repainting.
			set
			{
				if( this._UpperSpace == value )
					return;
				this._UpperSpace = value;
				this.CalculateVariables();
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Gets or sets height of tabs.
		/// </summary>
		[Browsable(true)]
		[DefaultValue(20)]
		[Category("Apperance")]
		public int TabHeight
		{
			get
			{
				return this._TabHeight;
			}
			// As with UpperSpace, the rectangles are recomputed and the tab positions marked
			// stale.
			set
			{
				if( this._TabHeight == value )
					return;
				this._TabHeight = value;
				this.CalculateVariables();
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Gets or sets border color.
		/// </summary>
		public Color BorderColor
		{
			get
			{
				return this._BorderColor;
			}
			set
			{
				if( this._BorderColor == value )
					return;
				this._BorderColor = value;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Gets or sets selected tab color.
		/// </summary>
		public Color SelectedTabColor
		{
			get
			{
				return this._SelectedTabColor;
			}
			set
			{
				if( this._SelectedTabColor == value )
					return;
				this._SelectedTabColor = value;
				// In Normal mode the pages share the selected colour; in Gradient mode they stay
				// transparent. Invalidate(true) repaints the child pages as well.
				if( this.DrawMode == TabDrawMode.Normal )
				{
					foreach( SimpleTabPage tab in this.Tabs )
					{
						tab.BackColor = value;
					}
				}
				this.Invalidate( true );
			}
		}

		/// <summary>
		/// Gets or sets back color for the bars that shows current tabs.
		/// </summary>
		public Color TabColor
		{
			get
			{
				return this._TabColor;
			}
			set
			{
				if( this._TabColor == value )
					return;
				this._TabColor = value;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Gets or sets back color of the tabs area.
		/// </summary>
		[Description("Back color of the tabs area")]
		public Color TabsBackColor
		{
			get
			{
				return this._TabsBackColor;
			}
			set
			{
				if( this._TabsBackColor == value )
					return;
				this._TabsBackColor = value;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Only the tab layout reads this value; there is no upper clamp, and the right arrow
		/// raises it only while NeedRightIcon is true.
		/// </summary>
		internal int FirstVisible
		{
			get
			{
				return this._FirstVisible;
			}
			set
			{
				if( this._FirstVisible == value )
					return;
				this._FirstVisible = value;
				if( this._FirstVisible < 0 )
					this._FirstVisible = 0;
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}

		/// <summary>
		/// True only if a drawable tab lies before FirstVisible: with FirstVisible 3 and tabs 0 to
		/// 2 all not drawable, the left arrow stays inactive.
		/// </summary>
		internal bool NeedLeftIcon
		{
			get
			{
				if( this.FirstVisible > 0 )
				{
					for( int i = this.FirstVisible-1 ; i > -1 ; i-- )
					{
						if( this.Tabs[ i ].IsNeedToDraw )
							return true;
					}
				}
				return false;
			}
		}

		/// <summary>
		/// Uses LastCalculated from the most recent layout; true when a drawable tab follows the
		/// last one placed.
		/// </summary>
		internal bool NeedRightIcon
		{
			get
			{
				if( this.Tabs.LastCalculated == this.Tabs.Count -1 )
					return false;
				for( int i = this.Tabs.LastCalculated + 1; i < this.Tabs.Count ; i++ )
				{
					if( this.Tabs[ i ].IsNeedToDraw )
						return true;
				}
				return false;
			}
		}

		/// <summary>
		/// Hidden from the designer but still working; the constructor sets it to Transparent.
		/// </summary>
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public override Color BackColor
		{
			get
			{
				return base.BackColor;
			}
			set
			{
				base.BackColor = value;
			}
		}

		/// <summary>
		/// This property indicates that tabs area shoud be draw or not.
		/// </summary>
		[DefaultValue(false)]
		[Description("Indicates whether the tabs area will draw or not ?")]
		[Category("Appearance")]
		public bool ShowTabsArea
		{
			get
			{
				return _ShowTabsArea;
			}
			set
			{
				if( _ShowTabsArea == value )
					return;
				_ShowTabsArea = value;
				this.Invalidate();
			}
		}

		[DefaultValue(0)]
		[Description("Indicates a specific width for all tabs. If this value is 0 than all tabs will be calculated according to their texts")]
		[Category("Appearance")]
		public int FixTabWidth
		{
			get
			{
				return this._FixTabWidth;
			}
			// Only marks the tab layout stale; the rectangles do not depend on it.
			set
			{
				if( this._FixTabWidth == value )
					return;
				this._FixTabWidth = value;
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}


		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		public override Image BackgroundImage
		{
			get
			{
				return base.BackgroundImage;
			}
			set
			{
				base.BackgroundImage = value;
			}
		}
		
		[Category("Appearance")]
		[DefaultValue(TabDrawMode.Normal)]
		[Description("Indicates the draw mode for tabs")]
		public TabDrawMode DrawMode
		{
			get
			{
				return this._DrawMode;
			}
			// Every page's back colour is reset to match what SetInnerSelected assigns:
			// SelectedTabColor in Normal mode, transparent in Gradient mode.
			set
			{
				if( this._DrawMode == value )
					return;
				this._DrawMode = value;
				Color back = this.SelectedTabColor;
				if( value == TabDrawMode.Gradient )
					back = Color.Transparent;
				foreach( SimpleTabPage tab in this.Tabs )
				{
					tab.BackColor = back;
				}
				this.Invalidate( true );
			}
		}

		
		[Category("Apparance")]
		[Description("Indicates the gradient color for tabs. This will be only used when DrawMode is set to TabDrawMode.Gradient")]
		public Color TabGradientColor
		{
			get
			{
				return this._TabGradientColor;
			}
			set
			{
				if( this._TabGradientColor == value )
					return;
				this._TabGradientColor = value;
				this.Invalidate();;
			}
		}

		[Description("Selected tabs font")]
		[Category("Appearance")]
		public Font SelectedTabFont
		{
			get
			{
				return this.selectedFont;
			}
			// Has no equality check; any assignment marks the tab layout stale and repaints.
			set
			{
				this.selectedFont = value;
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}

		[DefaultValue(true)]
		[Description("Indicates that is background of left right icons will be draw as tab or not")]
		[Category("Appearance")]
		public bool DrawLeftRightBack
		{
			get
			{
				return this._DrawLeftRightBack;
			}
			// Changes the arrow zone width (46 or 38px), so OnlyTabsArea and the tab layout are
			// recomputed.
			set
			{
				if( this._DrawLeftRightBack == value )
					return;
				this._DrawLeftRightBack = value;
				this.CalculateVariables();
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}

		[Description("Indicates that drawig will be done by user")]
		[Category("Appearance")]
		[DefaultValue(false)]
		public bool UserDraw
		{
			get
			{
				return this._UserDraw;
			}
			set
			{
				if( this._UserDraw == value )
					return;
				this._UserDraw = value;
				this.Invalidate();
			}
		}

		[Description("Animation mode for selected tab change")]
		[Category("Appearance")]
		[DefaultValue(AnimationMode.None)]
		public AnimationMode AnimationMode
		{
			get
			{
				return _AnimationMode;
			}
			// Has no side effects; it only changes how the next selection change is shown.
			set
			{
				if( _AnimationMode == value )
					return;
				_AnimationMode = value;
			}
		}
		
		[DefaultValue(TabsLayout.Top)]
		[Description("Gets or sets the layout for the tab control")]
		[Category("Appearance")]
		public TabsLayout TabsLayout
		{
			get
			{
				return this._TabsLayout;
			}
			// Only Top and Bottom are handled by CalculateVariables; Left and Right throw before
			// any state changes.
			set
			{
				if( value == this._TabsLayout )
					return;
				if( value == TabsLayout.Left || value == TabsLayout.Right )
					throw new Exception("This TabsLayout mode is not supported");
				this._TabsLayout = value;
				this.CalculateVariables();
				this.Tabs.Calculated = false;
				this.Invalidate();
			}
		}

		/// <summary>
		/// Set between BeginInit and EndInit.
		/// </summary>
		private bool initing;
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public bool Initing
		{
			get
			{
				return initing;
			}
		}

		public void BeginInit()
		{
			this.initing = true;
		}
		

		public void EndInit()
		{ 
			this.initing = false;
			// Rectangles are recomputed here because the properties set during initialization may
			// have changed them.
			CalculateVariables();
			// Every page starts at the panel's size, whatever size the designer gave it.
			foreach( SimpleTabPage page in this.Tabs )
				page.Bounds = new Rectangle( new Point( 0 , 0 ) , this.PanelArea.Size );
			if( this.SelectedItem != null )
			{
				// Animation is switched off for this one call so the initial page appears at once;
				// since the AnimationMode setter has no side effects, restoring it afterwards
				// changes nothing else. The same page is deactivated and then activated again.
				AnimationMode tempAnimMode = this.AnimationMode;
				this.AnimationMode = AnimationMode.None;
				this.SetInnerSelected( this.SelectedIndex );
				this.AnimationMode = tempAnimMode;
			}
			else
				this.Invalidate();
		}

		#endregion

		#region Private Controls

		/// <summary>
		/// Arrow images cut from the embedded strip; DrawIcons needs exactly two.
		/// </summary>
		private System.Windows.Forms.ImageList leftRightImages;
		/// <summary>
		/// Stays null unless assigned elsewhere; Dispose checks it before use.
		/// </summary>
		private System.ComponentModel.Container components = null;
		private System.Windows.Forms.Panel itemsPanel;
		private Boot.UI.FadeForm fadeForm;
		private Color _BorderColor = Color.FromArgb(153 , 153 , 153);
		private Color _SelectedTabColor = Color.Cornsilk;
		private Color _TabColor = Color.Silver;
		private Color _TabsBackColor = Color.Aquamarine;
		private int _TabHeight = 20;
		private int _UpperSpace = 5;
		/// <summary>
		/// -1 means no page is selected.
		/// </summary>
		private int _SelectedIndex = -1;
		private Color _TabGradientColor = Color.Bisque;
		private bool _DrawLeftRightBack = true;
		/// <summary>
		/// All layout rectangles stay empty until CalculateVariables first runs.
		/// </summary>
		private Rectangle _TabArea = Rectangle.Empty;
		private Rectangle _OnlyTabsArea = Rectangle.Empty;
		private Rectangle _LeftIconRect = Rectangle.Empty;
		private Rectangle _RightIconRect = Rectangle.Empty;
		private Rectangle _PanelArea = Rectangle.Empty;
		private Rectangle _SelectableArea = Rectangle.Empty;
		private TabsLayout _TabsLayout;

		#endregion

	}
}
