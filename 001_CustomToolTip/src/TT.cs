using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using System.ComponentModel;

namespace CustomToolTip
{
	/// <summary>
	/// A scalable tool tip-like window.
	/// </summary>
	public class TT : System.Windows.Forms.Form 
	{
		protected override void Dispose( bool disposing )
		{
			if( disposing && components != null ) components.Dispose();
            base.Dispose( disposing );
        }

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
            this.SuspendLayout();
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.ClientSize = new System.Drawing.Size(292, 273);
			this.ControlBox = false;
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "TT";
			this.ShowIcon = false;
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "Form1";
			this.TopMost = true;
			this.TransparencyKey = System.Drawing.Color.Transparent;
			this.MouseDown += new System.Windows.Forms.MouseEventHandler(this.TT_MouseDown);
            this.ResumeLayout(false);
		}
		#endregion

		#region Variables

		private System.ComponentModel.IContainer components = null;

		/// <summary>
		/// Height in points of the callout arrow.
		/// </summary>
		private const int	CALLOUT_SIZE = 8;

		/// <summary>
		/// Distance in points between the outside edge of the window and the edge of the text.
		/// </summary>
		private const int	MARGIN = 10;

		/// <summary>
		/// The text that should be displayed.
		/// </summary>
		private string		mString;

		/// <summary>
		/// Indicates where the callout "tail" should be (above or below the tool tip window).
		/// </summary>
		private CalloutPosition mCallout;
	
		/// <summary>
		/// The shape of the window.
		/// </summary>
		private GraphicsPath mPath;

		/// <summary>
		/// The pixel width of mString when rendered with this window's Font.
		/// Used to determine the extents of the window.
		/// </summary>
		private int			mStringWidth;

		/// <summary>
		/// The pixel height of mString when rendered with this window's Font.
		/// </summary>
		private int			mStringHeight;
		private int mPointX;
    #endregion

		#region Callout positions
		/// <summary>
		/// Indicates whether the callout should be at the top or the bottom of the window.
		/// </summary>
		public enum CalloutPosition {Top, Bottom};
		#endregion
		
		#region Constructor
		/// <summary>
		/// Creates a new TT window with the callout tip at the provided X location.
		/// </summary>
		/// <param name="pointX">The X location of the callout tip.</param>
		public TT(int pointX)
		{
            //
            // Required for Windows Form Designer support
            //
            InitializeComponent();

			mCallout = CalloutPosition.Bottom;
			// Starts empty so OnPaint has a string to draw before String is set.
			mString = "";
			mPointX = pointX;
		}
		#endregion
		#region Properties
		/// <summary>
		/// Indicates the X location of 
		/// the callout tip (in window coordinates, where (0,0) is the upper left corner of the Window).
		/// </summary>
		public int PointX
		{
			get { return mPointX; }
			// Setting this does not reshape the window. The new tip position takes effect at the
			// next Reshape, run directly or through the String or Callout setters.
			set { mPointX = value; }
		}

		/// <summary>
		/// Sets the text to be displayed in the window.
		/// </summary>
		public string String
		{
			set
			{
				mString = value;
				using (Graphics gr = this.CreateGraphics())
				{
					SizeF sz = gr.MeasureString(mString, Font);
					// The measured size is truncated to int; OnPaint adds 1 to the text box to
					// make up the lost fraction.
					mStringWidth = (int) sz.Width;
					mStringHeight = (int) sz.Height;
					// Resize the window to be the right size for the text.
					Width = mStringWidth + 2 * MARGIN;
					// CALLOUT_SIZE is always added, whichever side the arrow is on, so Reshape can
					// use the same height for both shapes.
					Height = mStringHeight + 2 * MARGIN + CALLOUT_SIZE;
				}
				// Runs after Width and Height are set; Reshape builds the outline from
				// mStringWidth and mStringHeight, not from the form size.
				Reshape();
			}
		}
		
		/// <summary>
		/// Indicates whether the callout should be at the top or bottom of the window.
		/// </summary>
		public CalloutPosition Callout
		{
			set 
			{  
				mCallout = value;
				// Until String is set, the sizes are zero and this builds a degenerate path;
				// setting String reshapes again.
				Reshape();
			}
		}
		#endregion
		#region Event Handlers

		/// <summary>
		/// Whenever a mouse button is pressed within the window, hide the window.
		/// </summary>
		private void TT_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Hides the window without disposing it, so it can be shown again.
			Hide();
		}


		/// <summary>
		/// Whenever the message queue says that a part of the window needs to be redrawn,
		/// decide what needs to be redrawn and draw it.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			Graphics g = e.Graphics;

			// DrawPath respects the clipping region if it exists, so 
			// catch and redraw any parts of the window that need redrawing.
			// Because Windows will send repaint messages for the parts of this window
			// that were temporarily unseen under drop-down menus and such, we repaint
			// the whole window.

			if (mPath != null)
			{

				using (Pen p = new Pen(Color.Black, 2))
				{
					g.DrawPath(p, mPath);
				}
			}
			// Display the string

			// First create a rectangle to tell the graphics object what box to write the text into.
			Rectangle strArea = new System.Drawing.Rectangle(MARGIN, MARGIN,
				mStringWidth + 1, mStringHeight + 1);
			// With the arrow on top, the body starts CALLOUT_SIZE lower, so the text moves with
			// it.
			if (mCallout == CalloutPosition.Top) 
				strArea.Y += CALLOUT_SIZE;

			// Next specify how to align the text.
			using (StringFormat sFormat = new StringFormat())
			{
				sFormat.Alignment = StringAlignment.Near;
				sFormat.LineAlignment = StringAlignment.Center;

				// Finally draw the string.
				g.DrawString(mString, Font, Brushes.Black, strArea, sFormat);
			}
		}
		#endregion
		#region Methods
		/// <summary>
		/// Define the shape of the tool tip window.
		/// </summary>
		public void Reshape()
		{
			if (mPath != null)
				mPath.Dispose();
			mPath = new GraphicsPath();

			// These are just to improve readability. 
			// The extents are calculated from the size of the string.
			int rHeight = mStringHeight + 2 * MARGIN + CALLOUT_SIZE;
			int rTop = 0;
			// rBottom is the body's lower edge. For example, a 100 x 13 string gives Width 120,
			// Height 41 and rBottom 33, leaving 8 rows for the arrow.
			int rBottom = rHeight - CALLOUT_SIZE;
			int rLeft = 0;
			int rRight = mStringWidth + 2 * MARGIN;

			if (mCallout == CalloutPosition.Bottom) 
			{
				// Top left corner
				mPath.AddBezier(rLeft, rTop + MARGIN,
					rLeft, rTop + MARGIN - 5,
					rLeft + MARGIN - 5, rTop,
					rLeft + MARGIN, rTop);
				
				// Top
				mPath.AddLine(rLeft + MARGIN, rTop, 
					rRight - MARGIN, rTop);
				
				// Top right
				mPath.AddBezier(rRight - MARGIN, rTop,
					rRight - MARGIN + 5, rTop,
					rRight, rTop + MARGIN - 5,
					rRight, rTop + MARGIN);

				
				// Right
				mPath.AddLine(rRight, rTop + MARGIN, 
					rRight, rBottom - MARGIN);

				// Bottom right
				mPath.AddBezier(rRight, rBottom - MARGIN,
					rRight, rBottom - MARGIN + 5,
					rRight - MARGIN + 5, rBottom,
					rRight - MARGIN, rBottom);

				// Calculate these values ahead of time to simplify future lines
				int baseLeft = mPointX - MARGIN;
				// The arrow base spans mPointX - MARGIN to mPointX + MARGIN with its apex at
				// mPointX. For example, PointX 50 gives a base from 40 to 60 with the tip at 50.
				// The arrow stays on the straight edge only while PointX lies between 2 * MARGIN
				// and Width - 2 * MARGIN.
				int apex = baseLeft + MARGIN;
				int baseRight = apex + MARGIN;

				// Bottom edge with callout
				mPath.AddLine(rRight - MARGIN, rBottom,
					baseRight, rBottom);
				mPath.AddLine(baseRight, rBottom, 
					apex, rHeight);
				mPath.AddLine(apex, rHeight, 
					baseLeft, rBottom);
				mPath.AddLine(baseLeft, rBottom, 
					rLeft + MARGIN, rBottom);

				// Bottom left corner
				mPath.AddBezier(rLeft + MARGIN, rBottom,
					rLeft + MARGIN - 5, rBottom,
					rLeft , rBottom - MARGIN + 5,
					rLeft , rBottom - MARGIN);
				
				// Left
				mPath.AddLine(rLeft , rBottom - MARGIN, 
					rLeft , rTop + MARGIN);
				
				// Needed to create the closed region.
				mPath.CloseFigure();
			}
			else
			{
				// The top-arrow shape is the bottom-arrow shape moved down by CALLOUT_SIZE; rOff
				// is CALLOUT_SIZE plus the corner depth.
				int rOff = CALLOUT_SIZE + MARGIN;
				mPath.AddBezier(rLeft, rTop + rOff,
					rLeft, rTop + rOff - 5,
					rLeft + MARGIN - 5, rTop + CALLOUT_SIZE,
					rLeft + MARGIN, rTop + CALLOUT_SIZE);
				
				// Calculate these values ahead of time to simplify future lines
				int baseLeft = mPointX - MARGIN;
				int apex = baseLeft + MARGIN;
				int baseRight = apex + MARGIN;

				// Top edge with callout
				mPath.AddLine(rLeft + MARGIN, rTop + CALLOUT_SIZE, 
					baseLeft, rTop + CALLOUT_SIZE);

				mPath.AddLine(baseLeft, rTop + CALLOUT_SIZE, 
					apex, rTop);
				mPath.AddLine(apex, rTop, 
					baseRight, rTop + CALLOUT_SIZE);

				mPath.AddLine(baseRight, rTop + CALLOUT_SIZE, 
					rRight - MARGIN, rTop + CALLOUT_SIZE);

				// Top right corner
				mPath.AddBezier(rRight - MARGIN, rTop + CALLOUT_SIZE,
					rRight - MARGIN + 5, rTop + CALLOUT_SIZE,
					rRight, rTop + rOff - 5,
					rRight, rTop + rOff);

				
				// Right
				mPath.AddLine(rRight, rTop + rOff, 
					rRight, rBottom - MARGIN + CALLOUT_SIZE);

				// Bottom right corner
				mPath.AddBezier(rRight, rBottom - MARGIN + CALLOUT_SIZE,
					rRight, rBottom - MARGIN + 5 + CALLOUT_SIZE,
					rRight - MARGIN + 5, rBottom + CALLOUT_SIZE,
					rRight - MARGIN, rBottom + CALLOUT_SIZE);
				
				// Bottom
				mPath.AddLine(rRight - MARGIN, rBottom + CALLOUT_SIZE,
					rLeft + MARGIN, rBottom + CALLOUT_SIZE);

				// Bottom left corner
				mPath.AddBezier(rLeft + MARGIN, rBottom + CALLOUT_SIZE,
					rLeft + MARGIN - 5, rBottom + CALLOUT_SIZE,
					rLeft , rBottom - MARGIN + 5 + CALLOUT_SIZE,
					rLeft , rBottom - MARGIN + CALLOUT_SIZE);
				
				// Left
				mPath.AddLine(rLeft , rBottom - MARGIN + CALLOUT_SIZE, 
					rLeft , rTop + rOff);
				
				// Needed to create the closed region.
				mPath.CloseFigure();
			}
			// Clips the window to the path, so corners and the area beside the arrow are not
			// shown. Half of the 2-pixel outline in OnPaint falls outside this region and is
			// clipped.
			Region = new Region(mPath);
		}
		#endregion
	}
}
