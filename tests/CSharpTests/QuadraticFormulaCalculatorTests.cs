using Quadratic_Formula_Calculator;
using Xunit;

public class QuadraticFormulaCalculatorTests
{
    [Fact]
    public void CalculateShowsBothRootsAndNaNForANegativeDiscriminant()
    {
        using (var form = new Form1())
        {
            form.Show();
            foreach (var (a, b, c, x1, x2) in new[] { ("1", "-3", "2", "2", "1"), ("1", "0", "1", "NaN", "NaN") })
            {
                form.TextBox1.Text = a;
                form.TextBox2.Text = b;
                form.TextBox3.Text = c;
                form.Button1.PerformClick();
                Assert.Equal(x1, form.TextBox4.Text);
                Assert.Equal(x2, form.TextBox5.Text);
            }
        }
    }
}
