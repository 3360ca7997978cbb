using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using PictureViewer;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class PictureViewerTests
{
    // Runs the program's Main, hands its open dialog to answer, closes a message box that follows
    // (keeping its text), and once the dialog has closed returns the picture that the window
    // shows, closing the window.
    static Image Run(Action<Form> answer, out string title, out string message)
    {
        Image shown = null;
        string dialogTitle = null, messageText = null;
        var timer = new Timer { Interval = 50 };
        timer.Tick += (sender, e) =>
        {
            var dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(window => window.Modal);
            if (dialog != null && dialogTitle == null)
            {
                dialogTitle = dialog.Text;
                dialog.BeginInvoke(answer, dialog);
            }
            else if (dialog != null && messageText == null && dialog.Text == "Picture Viewer")
            {
                messageText = MessageText(dialog);
                dialog.BeginInvoke(new Action(dialog.Close));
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
        message = messageText;
        return shown;
    }

    // The text of a message box, which under Mono is a form of its own.
    internal static string MessageText(Form box) =>
        (string)box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box);

    static IEnumerable<Control> All(Control parent) =>
        parent.Controls.Cast<Control>().SelectMany(child => new[] { child }.Concat(All(child)));

    static Action<Form> Choose(string file) => dialog =>
    {
        All(dialog).OfType<ComboBox>().First(box => box.DropDownStyle == ComboBoxStyle.DropDown).Text = file;
        All(dialog).OfType<Button>().First(button => button.Text == "Open").PerformClick();
    };

    [Fact]
    public void TheChosenPictureFillsTheWindowAndCancelOrANonPictureLeavesItBlank()
    {
        var file = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".jpg");
        using (var picture = new Bitmap(64, 48))
            picture.Save(file, System.Drawing.Imaging.ImageFormat.Jpeg);
        var shown = Run(Choose(file), out var title, out var message);
        Assert.Equal("Choose An Image To View", title);
        Assert.Equal(new Size(64, 48), shown.Size);
        Assert.Null(message);
        Assert.Equal(DockStyle.Fill, ImageViewer.ImageBox.Dock);
        Assert.Equal("Picture Viewer", ImageViewer.MainForm.Text);
        Assert.Null(Run(dialog => dialog.DialogResult = DialogResult.Cancel, out title, out message));
        // A file that is no picture is reported, and the window opens blank.
        file = Path.ChangeExtension(file, ".txt");
        File.WriteAllText(file, "no picture");
        Assert.Null(Run(Choose(file), out title, out message));
        Assert.Equal("The chosen file is not a picture.", message);
    }
}
