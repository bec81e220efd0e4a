using System;
using System.Linq;
using System.Windows.Forms;
using TelvaLin.Paint;
using Xunit;

/// <summary>
/// The input dialog shown as a user meets it, driven through its buttons; and the empty XtraForm1.
/// </summary>
public class InputBoxTests
{
    /// <summary>Shows the dialog modally, runs _Drive once it is up, and gives back how it closed.</summary>
    private static DialogResult Drive(frmInputBox _Dialog, Action _Drive)
    {
        // Should the dialog fail to close, this closes it and the test fails instead of hanging.
        Timer watchdog = new Timer { Interval = 10000 };
        watchdog.Tick += (s, e) => { watchdog.Stop(); _Dialog.Close(); };
        _Dialog.Shown += (s, e) => { watchdog.Start(); _Dialog.BeginInvoke(_Drive); };
        DialogResult result = _Dialog.ShowDialog();
        watchdog.Dispose();
        return result;
    }

    [Fact]
    public void OkWithTextClosesWithOkAndGivesTheText()
    {
        using (frmInputBox dialog = new frmInputBox())
        {
            Assert.Equal("Text", dialog.Text);
            Assert.Equal("Enter the text:", dialog.LayoutControlItem1.Text);
            DialogResult result = Drive(dialog, () =>
            {
                dialog.txtText.Text = "Holiday photos";
                dialog.btnOK.PerformClick();
            });
            Assert.Equal(DialogResult.OK, result);
            Assert.Equal("Holiday photos", dialog.ObjectText);
        }
    }

    [Fact]
    public void CancelClosesWithCancel()
    {
        using (frmInputBox dialog = new frmInputBox())
        {
            dialog.ObjectText = "given";
            Assert.Equal(DialogResult.Cancel, Drive(dialog, () => dialog.btnCancel.PerformClick()));
        }
    }

    [Fact]
    public void OkWithAnEmptyFieldWarnsAndStaysOpen()
    {
        using (frmInputBox dialog = new frmInputBox())
        {
            string warning = null;
            bool openAfterWarning = false;
            // The warning is modal: a timer running in its loop closes it.
            Timer closer = new Timer { Interval = 100 };
            closer.Tick += (s, e) =>
            {
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f != dialog);
                if (box == null)
                    return;
                closer.Stop();
                warning = box.Text;
                box.Close();
            };
            DialogResult result = Drive(dialog, () =>
            {
                closer.Start();
                dialog.btnOK.PerformClick();
                openAfterWarning = dialog.Visible && dialog.DialogResult == DialogResult.None;
                dialog.btnCancel.PerformClick();
            });
            closer.Dispose();
            Assert.Equal("Text", warning);
            Assert.True(openAfterWarning);
            Assert.Equal(DialogResult.Cancel, result);
        }
    }

    [Fact]
    public void XtraForm1OpensEmptyAtItsDesignedSize()
    {
        using (XtraForm1 form = new XtraForm1())
        {
            form.Show();
            Application.DoEvents();
            // The designer's 290 x 268, scaled like every form by the font's size here.
            Assert.Equal(290 * form.CurrentAutoScaleDimensions.Width / 6f, form.ClientSize.Width, 0);
            Assert.Equal(268 * form.CurrentAutoScaleDimensions.Height / 13f, form.ClientSize.Height, 0);
            Assert.Empty(form.Controls);
            form.Close();
        }
    }
}
