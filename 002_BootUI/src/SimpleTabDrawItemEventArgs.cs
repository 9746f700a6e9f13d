using System;
using System.Drawing;

namespace Boot.UI
{
	/// <summary>
	/// Data for DrawItem when UserDraw is on: the page, the brush, the tab outline and the Graphics.
	/// </summary>
	public class SimpleTabDrawItemEventArgs : EventArgs
	{
		#region Private Values

		private SimpleTabPage _Item;
		private Brush _Brush;
		private Point[] _Points;
		private Graphics _Graphics;

		#endregion

		#region Constructor

		public SimpleTabDrawItemEventArgs( SimpleTabPage item , Brush brush , Point[] points , Graphics g )
		{
			this._Item = item;
			this._Brush = brush;
			this._Points = points;
			this._Graphics = g;
		}

		#endregion

		#region Public Properties

		public SimpleTabPage Item
		{
			get
			{
				return this._Item;
			}
		}

		/// <summary>
		/// The brush the control would fill the tab with.
		/// </summary>
		public Brush Brush
		{
			get
			{
				return this._Brush;
			}
		}

		/// <summary>
		/// The five-point tab outline.
		/// </summary>
		public Point[] Points
		{
			get
			{
				return this._Points;
			}
		}

		public Graphics Graphics
		{
			get
			{
				return this._Graphics;
			}
		}

		#endregion
	}
}
