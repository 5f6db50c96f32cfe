using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace CustomToolTip
{
	/// <summary>
	/// Keeps a tip text per control of its owner form and shows it in a TT callout beside the
	/// control while the mouse rests on it. No window is made until a tip is first shown.
	/// </summary>
	public class CustomToolTip : System.ComponentModel.Component
	{
		private readonly Form mOwner;
		private readonly Dictionary<Control, string> mTips = new Dictionary<Control, string>();
		private TT mWindow;
		private bool mActive = true;

		public CustomToolTip(Form owner)
		{
			mOwner = owner;
		}

		/// <summary>
		/// Whether tips are shown; switching it off hides the one on screen.
		/// </summary>
		public bool Active
		{
			get { return mActive; }
			set
			{
				mActive = value;
				if (!value) Hide();
			}
		}

		/// <summary>
		/// Sets the tip text of a control; the tip shows while the mouse rests on the control.
		/// </summary>
		public void SetToolTip(Control control, string text)
		{
			if (!mTips.ContainsKey(control))
			{
				control.MouseHover += delegate { Show(control); };
				control.MouseLeave += delegate { Hide(); };
			}
			mTips[control] = text;
		}

		public string GetToolTip(Control control)
		{
			string text;
			return mTips.TryGetValue(control, out text) ? text : "";
		}

		/// <summary>
		/// Shows the control's tip in the callout, above the control where there is room on the
		/// screen, else below it.
		/// </summary>
		public void Show(Control control)
		{
			string text = GetToolTip(control);
			if (!mActive || text.Length == 0) return;
			if (mWindow == null || mWindow.IsDisposed) mWindow = new TT(0);
			mWindow.String = text;
			Rectangle bounds = control.RectangleToScreen(control.ClientRectangle);
			bool above = bounds.Top - mWindow.Height >= Screen.FromControl(control).WorkingArea.Top;
			mWindow.PointX = Math.Max(20, Math.Min(bounds.Width / 2, mWindow.Width - 20));
			mWindow.Callout = above ? TT.CalloutPosition.Bottom : TT.CalloutPosition.Top;
			mWindow.Location = new Point(bounds.Left + bounds.Width / 2 - mWindow.PointX,
				above ? bounds.Top - mWindow.Height : bounds.Bottom);
			if (!mWindow.Visible) mWindow.Show(mOwner);
			mWindow.Invalidate();
		}

		public void Hide()
		{
			if (mWindow != null && !mWindow.IsDisposed) mWindow.Hide();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && mWindow != null) mWindow.Dispose();
			base.Dispose(disposing);
		}
	}
}
