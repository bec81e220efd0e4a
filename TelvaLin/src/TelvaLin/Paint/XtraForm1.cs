/*
 * An empty DevExpress form with a 290 by 268 client area; the constructor sets its layout and
 * Dispose releases any components container.
 */
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace TelvaLin.Paint
{
	[DesignerGenerated()]
	public class XtraForm1 : DevExpress.XtraEditors.XtraForm
	{
		private IContainer components;

		public XtraForm1()
		{
			InitializeComponent();
		}

		[DebuggerNonUserCode()]
		protected override void Dispose(bool disposing)
		{
			// The null check is needed because InitializeComponent does not create a components
			// container.
			if (disposing && components is object)
				components.Dispose();
			base.Dispose(disposing);
		}

		[DebuggerStepThrough()]
		private void InitializeComponent()
		{
			SuspendLayout();
			AutoScaleDimensions = new SizeF(6.0f, 13.0f);
			AutoScaleMode = AutoScaleMode.Font;
			ClientSize = new Size(290, 268);
			Name = "XtraForm1";
			Text = "XtraForm1";
			ResumeLayout(false);
		}
	}
}
