using System;
using System.Drawing;
using System.Windows.Forms;

namespace Boot.UI
{
	/// <summary>
	/// Borderless form laid over the pages while they swap in Fade mode. It shows BackColor, or
	/// Brush in Gradient mode.
	/// </summary>
	internal class FadeForm : System.Windows.Forms.Form
	{
		#region Private Values

		private TabDrawMode _DrawMode;
		private Brush _Brush;

		#endregion

		#region Constructor

		public FadeForm()
		{
			this.FormBorderStyle = FormBorderStyle.None;
			this.ShowInTaskbar = false;
			this.StartPosition = FormStartPosition.Manual;
			this.TopMost = true;
		}

		#endregion

		#region Public Properties

		public TabDrawMode DrawMode
		{
			get
			{
				return this._DrawMode;
			}
			set
			{
				this._DrawMode = value;
			}
		}

		/// <summary>
		/// Fill for Gradient mode. The caller owns and disposes it.
		/// </summary>
		public Brush Brush
		{
			get
			{
				return this._Brush;
			}
			set
			{
				this._Brush = value;
			}
		}

		#endregion

		#region Overrides

		/// <summary>
		/// The fade must not take the focus from the form that holds the tab control.
		/// </summary>
		protected override bool ShowWithoutActivation
		{
			get
			{
				return true;
			}
		}

		/// <summary>
		/// The fade runs without a message loop, so the form paints itself at once when shown.
		/// </summary>
		protected override void OnVisibleChanged( EventArgs e )
		{
			base.OnVisibleChanged( e );
			if( this.Visible )
				this.Refresh();
		}

		protected override void OnPaint( PaintEventArgs e )
		{
			base.OnPaint( e );
			if( this.DrawMode == TabDrawMode.Gradient && this.Brush != null )
				e.Graphics.FillRectangle( this.Brush , this.ClientRectangle );
		}

		#endregion
	}
}
