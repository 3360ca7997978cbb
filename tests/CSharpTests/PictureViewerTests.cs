using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using PictureViewer;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class PictureViewerTests
{
    // Runs the program's Main, hands its open dialog to answer, and once the dialog has closed
    // returns the picture that the window shows, closing the window.
    static Image Run(Action<Form> answer, out string title)
    {
        Image shown = null;
        string dialogTitle = null;
        var timer = new Timer { Interval = 50 };
        timer.Tick += (sender, e) =>
        {
            var dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(window => window.Modal);
            if (dialog != null && dialogTitle == null)
            {
                dialogTitle = dialog.Text;
                dialog.BeginInvoke(answer, dialog);
            }
            else if (dialog == null && dialogTitle != null)
            {
                timer.Stop();
                Assert.Contains(ImageViewer.ImageBox, ImageViewer.MainForm.Controls.Cast<Control>());
                shown = ImageViewer.ImageBox.Image;
                ImageViewer.MainForm.Close();
            }
        };
        timer.Start();
        ImageViewer.Main();
        title = dialogTitle;
        return shown;
    }

    static IEnumerable<Control> All(Control parent) =>
        parent.Controls.Cast<Control>().SelectMany(child => new[] { child }.Concat(All(child)));

    [Fact]
    public void TheChosenPictureFillsTheWindowAndCancelLeavesItBlank()
    {
        var file = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".jpg");
        using (var picture = new Bitmap(64, 48))
            picture.Save(file, System.Drawing.Imaging.ImageFormat.Jpeg);
        var shown = Run(dialog =>
        {
            All(dialog).OfType<ComboBox>().First(box => box.DropDownStyle == ComboBoxStyle.DropDown).Text = file;
            All(dialog).OfType<Button>().First(button => button.Text == "Open").PerformClick();
        }, out var title);
        Assert.Equal("Choose An Image To View", title);
        Assert.Equal(new Size(64, 48), shown.Size);
        Assert.Equal(DockStyle.Fill, ImageViewer.ImageBox.Dock);
        Assert.Equal("Picture Viewer", ImageViewer.MainForm.Text);
        Assert.Null(Run(dialog => dialog.DialogResult = DialogResult.Cancel, out title));
    }
}
