/*
 * Drives Form1 without a user: each row fills the a, b and c boxes, clicks Button1 and checks both
 * root boxes, then box a is emptied and the message box that follows is read. A timer polls for
 * that modal box, because PerformClick returns only once it has closed.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Quadratic_Formula_Calculator;
using Xunit;

public class QuadraticFormulaCalculatorTests
{
    [Fact]
    public void CalculateShowsBothRootsAndNaNForANegativeDiscriminantAndReportsAnEmptyBox()
    {
        using (var form = new Form1())
        {
            form.Show();
            // For x² − 3x + 2 the discriminant is 9 − 8 = 1, giving (3 ± 1) / 2 = 2 and 1; for x²
            // + 1 it is −4, whose square root is NaN, so both boxes show "NaN".
            foreach (var (a, b, c, x1, x2) in new[] { ("1", "-3", "2", "2", "1"), ("1", "0", "1", "NaN", "NaN") })
            {
                form.TextBox1.Text = a;
                form.TextBox2.Text = b;
                form.TextBox3.Text = c;
                form.Button1.PerformClick();
                Assert.Equal(x1, form.TextBox4.Text);
                Assert.Equal(x2, form.TextBox5.Text);
            }
            // An empty box is reported, and the roots shown stay as they were.
            string message = null;
            var timer = new Timer { Interval = 50 };
            timer.Tick += (sender, e) =>
            {
                var box = Application.OpenForms.Cast<Form>().FirstOrDefault(window => window.Modal);
                if (box == null) return;
                timer.Stop();
                message = PictureViewerTests.MessageText(box);
                box.BeginInvoke(new Action(box.Close));
            };
            timer.Start();
            form.TextBox1.Text = "";
            form.Button1.PerformClick();
            Assert.Equal("Please enter a number for a, b and c.", message);
            Assert.Equal("NaN", form.TextBox4.Text);
        }
    }
}
