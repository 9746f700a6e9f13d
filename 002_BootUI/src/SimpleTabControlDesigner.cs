/*
 * Design-time support for SimpleTabControl: it offers Add Tab and Remove Selected Tab verbs, turns
 * left clicks in the designer into tab selection or tab-strip scrolling, and repaints the control
 * when the designer selection moves onto or off its pages. Initialize must run first, since it
 * stores the control that every handler reads and subscribes to selection changes. Adding and
 * removing tabs happen inside a designer transaction, between change notifications on the control.
 * Initialize, the selection handler and both verb handlers catch failures and show them in a
 * message box built by StaticPaint.ToErrorString.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using System.Drawing;

namespace Boot.UI
{
	public class SimpleTabControlDesigner : ControlDesigner
	{
		#region Variables

		/// <summary>
		/// Set in Initialize; apart from ContainsTab, the handlers and properties below use it
		/// without a null check.
		/// </summary>
		SimpleTabControl tabControl;
		DesignerVerbCollection verbs;
		/// <summary>
		/// Whether one of this control's pages was selected at the previous selection change, so
		/// the handler can tell when the selection leaves the pages.
		/// </summary>
		bool isOld;

		#endregion
		#region Constructor

		public SimpleTabControlDesigner()
		{
			verbs = new DesignerVerbCollection();
		}

		#endregion
		#region Methods
		
		public override void Initialize(IComponent component)
		{
			base.Initialize(component);

			try
			{
				ISelectionService ss = (ISelectionService)GetService(typeof(ISelectionService));
				ss.SelectionChanged += new EventHandler(OnServiceSelectionChange);

				// If the component is not a SimpleTabControl this cast throws, the verbs stay
				// empty, and the error box is shown.
				tabControl = (SimpleTabControl)component;
				verbs.Add(new DesignerVerb("&Add Tab", new EventHandler(OnAddCommand)));
				verbs.Add(new DesignerVerb("&Remove Selected Tab", new EventHandler(OnRemoveCommand)));
			}
			catch (Exception ex)
			{
				MessageBox.Show("Could not Initialize Simple Tab Control Designer.\r\n" + StaticPaint.ToErrorString(ex), "Error in Tab Control Designer", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		#endregion
		#region EventHandlers

		private void OnServiceSelectionChange(object sender, EventArgs e)
		{
			try
			{
				ISelectionService ss = (ISelectionService)GetService(typeof(ISelectionService));
				bool isNew = false;
				if (ss == null) return;

				foreach (SimpleTabPage stp in tabControl.Tabs)
				{
					if (ss.GetComponentSelected(stp))
					{
						isNew = true;
						break;
					}
				}

				// Repaints on every change while a page is selected, and once more when the
				// selection leaves the pages: old true and new false repaints and stores false,
				// while old false and new false does nothing.
				if (isOld != isNew || isNew)
				{
					isOld = isNew;
					tabControl.Invalidate();
				}
			}
			catch (Exception ex)
			{
				MessageBox.Show("Could not run Selection Cahnge service.\r\n" + StaticPaint.ToErrorString(ex), "Error in Tab Control Designer", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		#region Add and Remove Commands

		internal void OnAddCommand(object sender, EventArgs e)
		{
			try
			{
				IDesignerHost host = (IDesignerHost)GetService(typeof(IDesignerHost));
				IComponentChangeService changeSvc = (IComponentChangeService)GetService(typeof(IComponentChangeService));
				DesignerTransaction t = host.CreateTransaction("Add Item");
				changeSvc.OnComponentChanging(tabControl, null);

				SimpleTabPage item = (SimpleTabPage)host.CreateComponent(typeof(SimpleTabPage));
				// Picks the lowest free number: if "New Tab Item 1" and "New Tab Item 2" exist, i
				// climbs to 3.
				string name = "New Tab Item ";
				int i = 1;
				while (ContainsTab(name + i.ToString())) i++;
				item.Text = name + i.ToString();

				tabControl.Tabs.Add(item);

				// The change notification and commit come after the page is created and added, so
				// the transaction spans both steps.
				changeSvc.OnComponentChanged(tabControl, null, null, null);
				t.Commit();

				tabControl.Invalidate(true);
			}
			catch (Exception ex)
			{
				MessageBox.Show("Could not Add new Tab item.\r\n" + StaticPaint.ToErrorString(ex), "Error in Tab Control Designer", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private bool ContainsTab(string name)
		{
			if (tabControl == null) return false;
			foreach (SimpleTabPage stp in tabControl.Tabs)
				if (stp.Text == name) return true;
			return false;
		}

		internal void OnRemoveCommand(object sender, EventArgs e)
		{
			try
			{
				IDesignerHost host = (IDesignerHost)GetService(typeof(IDesignerHost));
				IComponentChangeService changeSvc = (IComponentChangeService)GetService(typeof(IComponentChangeService));
				ISelectionService selSvc = (ISelectionService)GetService(typeof(ISelectionService));

				// Get the currently selected Tab item
				SimpleTabPage item = tabControl.SelectedItem;
				// With no selected page the command does nothing and opens no transaction.
				if (item == null) return;

				// Add a DesignerTransaction
				DesignerTransaction t = host.CreateTransaction("Delete Item");
				changeSvc.OnComponentChanging(tabControl, null);

				// Remove this item from the control
				tabControl.Tabs.Remove(item);
				// The page is removed from Tabs before the host destroys it, so the control no
				// longer holds it at that point.
				host.DestroyComponent(item);

				// Notify the IComponentChangeService
				// that a change has occurred
				changeSvc.OnComponentChanged(tabControl, null, null, null);

				// Complete the DesignerTransaction
				t.Commit();
			}
			catch (Exception ex)
			{
				MessageBox.Show("Could not remove Tab item.\r\n" + StaticPaint.ToErrorString(ex), "Error in Tab Control Designer", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}

		}

		#endregion
		/// <summary>
		/// Left button down is handled entirely here and never reaches the base designer; button up
		/// is passed to the base first and then runs the hit test as well, so one click calls
		/// SelectObject twice.
		/// </summary>
		protected override void WndProc(ref Message m)
		{
			if (m.Msg == StaticPaint.WM_LBUTTONDOWN)
			{
				SelectObject();
				return;
			}

			if (m.Msg == StaticPaint.WM_LBUTTONUP)
			{
				base.WndProc(ref m);
				SelectObject();
				return;
			}

			base.WndProc(ref m);
		}

		private void SelectObject()
		{
			// Cursor.Position is in screen coordinates, so it is mapped into client coordinates
			// before being compared with the icon and tab rectangles.
			Point pt = tabControl.PointToClient(Cursor.Position);

			// The scroll icons are tested before the tabs; a hit on either moves FirstVisible by
			// one and ends the click without changing the selection.
			if (tabControl.NeedLeftIcon)
			{
				Rectangle rct = tabControl.LeftIconRect;
				if (rct.Contains(pt))
				{
					tabControl.FirstVisible -= 1;
					return;
				}
			}

			if (tabControl.NeedRightIcon)
			{
				if (tabControl.RightIconRect.Contains(pt))
				{
					tabControl.FirstVisible += 1;
					return;
				}
			}

			SimpleTabPage stnTabPage = tabControl.Tabs.ItemFromPoint(pt);
			if (stnTabPage != null)
			{
				ISelectionService s = (ISelectionService)GetService(typeof(ISelectionService));
				// Sets both the control's selected page and the designer selection to the single
				// clicked page.
				tabControl.SelectedItem = stnTabPage;
				object[] objects = new object[1];
				objects[0] = stnTabPage;
				s.SetSelectedComponents(objects);
				tabControl.Invalidate(true);
			}


		}

		protected override void OnPaintAdornments(PaintEventArgs pe)
		{
			base.OnPaintAdornments(pe);
		}

		#endregion
		#region Properties

		/// <summary>
		/// Reports the control's tab pages to the designer as the components that belong with it.
		/// </summary>
		public override ICollection AssociatedComponents
		{
			get
			{
				return tabControl.Tabs;
			}
		}

		/// <summary>
		/// Holds the two verbs added in Initialize, or none if Initialize failed before adding
		/// them.
		/// </summary>
		[System.Runtime.InteropServices.ComVisible(true)]
		public override DesignerVerbCollection Verbs
		{
			get
			{
				return verbs;
			}
		}

		#endregion
	}

}
