/*
 * Shows a modal prompt for a single line of text, built with DevExpress layout controls.
 * InitializeComponent creates the input box, with its label above it, and the OK and Cancel
 * buttons. Callers seed and read the value through ObjectText. OK closes the form with
 * DialogResult.OK only when the box is non-empty. Cancel, or Escape through CancelButton, closes
 * it with DialogResult.Cancel.
 */
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.CodeDom.Compiler;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace TelvaLin.Paint
{
    [DesignerGenerated]
    public class frmInputBox : XtraForm
    {
        private System.ComponentModel.IContainer components;
        private LayoutControl _LayoutControl1;
        private LayoutControlGroup _LayoutControlGroup1;
        private SimpleButton _btnOK;
        private SimpleButton _btnCancel;
        private TextEdit _txtText;
        private LayoutControlItem _LayoutControlItem1;
        private EmptySpaceItem _EmptySpaceItem1;
        private EmptySpaceItem _EmptySpaceItem2;
        private LayoutControlItem _LayoutControlItem2;
        private LayoutControlItem _LayoutControlItem3;

        public frmInputBox()
        {
            InitializeComponent();
        }
        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null) components.Dispose();
            base.Dispose(disposing);
        }
        /// <summary>
        /// Every BeginInit and SuspendLayout here is paired with an EndInit or ResumeLayout at the
        /// end. In the 420-wide button row, EmptySpaceItem2 (242 wide) pushes OK (x=242) and Cancel
        /// (x=331), each 89 wide, to the right edge: 242+89+89=420.
        /// </summary>
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            this.LayoutControl1 = new LayoutControl();
            this.btnOK = new SimpleButton();
            this.btnCancel = new SimpleButton();
            this.txtText = new TextEdit();
            this.LayoutControlGroup1 = new LayoutControlGroup();
            this.LayoutControlItem1 = new LayoutControlItem();
            this.EmptySpaceItem1 = new EmptySpaceItem();
            this.EmptySpaceItem2 = new EmptySpaceItem();
            this.LayoutControlItem2 = new LayoutControlItem();
            this.LayoutControlItem3 = new LayoutControlItem();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.txtText.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            this.SuspendLayout();
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.AllowCustomization = false;
            this.LayoutControl1.Controls.Add(this.btnOK);
            this.LayoutControl1.Controls.Add(this.btnCancel);
            this.LayoutControl1.Controls.Add(this.txtText);
            this.LayoutControl1.Dock = DockStyle.Fill;
            this.LayoutControl1.Location = new Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new Size(440, 103);
            this.LayoutControl1.TabIndex = 0;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // btnOK
            // 
            this.btnOK.Location = new Point(254, 66);
            this.btnOK.MinimumSize = new Size(85, 25);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(85, 25);
            this.btnOK.StyleController = this.LayoutControl1;
            this.btnOK.TabIndex = 6;
            this.btnOK.Text = "OK";
            // 
            // btnCancel
            // 
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(343, 66);
            this.btnCancel.MinimumSize = new Size(85, 25);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(85, 25);
            this.btnCancel.StyleController = this.LayoutControl1;
            this.btnCancel.TabIndex = 5;
            this.btnCancel.Text = "Cancel";
            // 
            // txtText
            // 
            this.txtText.Location = new Point(12, 28);
            this.txtText.Name = "txtText";
            this.txtText.Size = new Size(416, 20);
            this.txtText.StyleController = this.LayoutControl1;
            this.txtText.TabIndex = 4;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.EnableIndentsWithoutBorders = DefaultBoolean.True;
            this.LayoutControlGroup1.GroupBordersVisible = false;
            this.LayoutControlGroup1.Items.AddRange(new BaseLayoutItem[] { this.LayoutControlItem1, this.EmptySpaceItem1, this.EmptySpaceItem2, this.LayoutControlItem2, this.LayoutControlItem3 });
            this.LayoutControlGroup1.Location = new Point(0, 0);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.Size = new Size(440, 103);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.txtText;
            this.LayoutControlItem1.Location = new Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new Size(420, 40);
            this.LayoutControlItem1.Text = "Enter the text:";
            this.LayoutControlItem1.TextLocation = Locations.Top;
            this.LayoutControlItem1.TextSize = new Size(72, 13);
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new Point(0, 40);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new Size(420, 14);
            this.EmptySpaceItem1.TextSize = new Size(0, 0);
            // 
            // EmptySpaceItem2
            // 
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.Location = new Point(0, 54);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new Size(242, 29);
            this.EmptySpaceItem2.TextSize = new Size(0, 0);
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.btnCancel;
            this.LayoutControlItem2.Location = new Point(331, 54);
            this.LayoutControlItem2.MaxSize = new Size(89, 29);
            this.LayoutControlItem2.MinSize = new Size(89, 29);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new Size(89, 29);
            this.LayoutControlItem2.SizeConstraintsType = SizeConstraintsType.Custom;
            this.LayoutControlItem2.TextSize = new Size(0, 0);
            this.LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnOK;
            this.LayoutControlItem3.Location = new Point(242, 54);
            this.LayoutControlItem3.MaxSize = new Size(89, 29);
            this.LayoutControlItem3.MinSize = new Size(89, 29);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new Size(89, 29);
            this.LayoutControlItem3.SizeConstraintsType = SizeConstraintsType.Custom;
            this.LayoutControlItem3.TextSize = new Size(0, 0);
            this.LayoutControlItem3.TextVisible = false;
            // 
            // frmInputBox
            // 
            this.AcceptButton = this.btnOK;
            this.AutoScaleDimensions = new SizeF(6f, 13f);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(440, 103);
            this.Controls.Add(this.LayoutControl1);
            this.FormBorderStyle = FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmInputBox";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Text";
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.txtText.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            this.ResumeLayout(false);
        }
        internal virtual LayoutControl LayoutControl1
        {
            get => _LayoutControl1;
            // Synchronized makes the setter lock on the form instance, so two assignments cannot
            // interleave.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _LayoutControl1 = value;
        }
        internal virtual LayoutControlGroup LayoutControlGroup1
        {
            get => _LayoutControlGroup1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _LayoutControlGroup1 = value;
        }
        internal virtual SimpleButton btnOK
        {
            get => _btnOK;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The old button is unsubscribed before the new one is subscribed, so each
                // assigned button carries one btnOK_Click handler. The removal works because a new
                // delegate for the same target and method compares equal to the one added earlier.
                EventHandler value2 = new EventHandler(this.btnOK_Click);
                SimpleButton simpleButton = _btnOK;
                if (simpleButton != null)
                {
                    simpleButton.Click -= value2;
                }
                _btnOK = value;
                simpleButton = _btnOK;
                if (simpleButton != null)
                {
                    simpleButton.Click += value2;
                }
            }
        }
        internal virtual SimpleButton btnCancel
        {
            get => _btnCancel;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Uses the same swap pattern as btnOK, here for btnCancel_Click.
                // InitializeComponent's assignment is what wires the handler.
                EventHandler value2 = new EventHandler(this.btnCancel_Click);
                SimpleButton simpleButton = _btnCancel;
                if (simpleButton != null)
                {
                    simpleButton.Click -= value2;
                }
                _btnCancel = value;
                simpleButton = _btnCancel;
                if (simpleButton != null)
                {
                    simpleButton.Click += value2;
                }
            }
        }
        internal virtual TextEdit txtText
        {
            get => _txtText;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _txtText = value;
        }
        internal virtual LayoutControlItem LayoutControlItem1
        {
            get => _LayoutControlItem1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _LayoutControlItem1 = value;
        }
        internal virtual EmptySpaceItem EmptySpaceItem1
        {
            get => _EmptySpaceItem1;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _EmptySpaceItem1 = value;
        }
        internal virtual EmptySpaceItem EmptySpaceItem2
        {
            get => _EmptySpaceItem2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _EmptySpaceItem2 = value;
        }
        internal virtual LayoutControlItem LayoutControlItem2
        {
            get => _LayoutControlItem2;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _LayoutControlItem2 = value;
        }
        internal virtual LayoutControlItem LayoutControlItem3
        {
            get => _LayoutControlItem3;
            [MethodImpl(MethodImplOptions.Synchronized)]
            set => _LayoutControlItem3 = value;
        }
        /// <summary>
        /// Reads and writes the input box directly, so it is valid only after the constructor has
        /// run InitializeComponent.
        /// </summary>
        public string ObjectText
        {
            get
            {
                return txtText.Text;
            }
            set
            {
                txtText.Text = value;
            }
        }
        private void btnCancel_Click(object sender, EventArgs e)
        {
            // Sets Cancel explicitly before closing, so callers of ShowDialog see Cancel whichever
            // way this handler is reached.
            DialogResult = DialogResult.Cancel;
            Close();
        }
        private void btnOK_Click(object sender, EventArgs e)
        {
            // The false argument requests a binary, case-sensitive comparison, and the VB runtime
            // treats a null Text as equal to "". Only an empty box is rejected: a box holding only
            // spaces, such as "  ", counts as text and closes with OK.
            if (Operators.CompareString(txtText.Text, "", false) != 0)
            {
                DialogResult = DialogResult.OK;
                Close();
            }
            else
            {
                // The form stays open and DialogResult is left unchanged, so the user can type and
                // press OK again.
                MessageBox.Show("To continue, please enter the text and then try again.", "Text");
            }
        }
    }
}
