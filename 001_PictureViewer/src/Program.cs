using System;
using System.Windows.Forms;

static class Program
{
    /// <summary>
    /// These properties only read the fields set in Main, so they are null until Main assigns them.
    /// </summary>
    public static Form MainForm =>
        PictureViewer.ImageViewer.MainForm;
    public static PictureBox ImageBox =>
        PictureViewer.ImageViewer.ImageBox;
    public static OpenFileDialog opendlg =>
        PictureViewer.ImageViewer.OpenDialog;
}

namespace PictureViewer
{
    static class ImageViewer {
        internal static Form MainForm;
        internal static PictureBox ImageBox;
        internal static OpenFileDialog OpenDialog;
        [System.STAThreadAttribute()]
        public static void Main()
        {
            var form = new Form();
            form.Visible = true;
            form.TopMost = true;
            form.Text = "Picture Viewer";
            MainForm = form;
            var imageBox = new PictureBox();
            ImageBox = imageBox;
            var openDialog = new OpenFileDialog();
            OpenDialog = openDialog;

            // Set properties of opendlg
            Program.opendlg.Title = "Choose An Image To View";
            // Filter entries alternate label and pattern, giving three choices.
            Program.opendlg.Filter = "Jpeg | *.jpg | Bitmap | *.bmp | All Image Files | *.*";

            // Show Dialog
            var result = Program.opendlg.ShowDialog();

            // ImageBox
            Program.ImageBox.Dock = DockStyle.Fill;

            // When the dialog is cancelled, or the chosen file is no picture, the empty picture box
            // is still added, so the window opens blank.
            if (result == DialogResult.OK)
            {
                // GDI+ refuses a file that is no picture with ArgumentException, or under Mono
                // with OutOfMemoryException.
                try
                {
                    Program.ImageBox.Load(Program.opendlg.FileName);
                }
                catch (Exception ex) when (ex is ArgumentException || ex is OutOfMemoryException)
                {
                    MessageBox.Show("The chosen file is not a picture.", "Picture Viewer");
                }
            }

            Program.MainForm.Controls.Add(Program.ImageBox);

            // Application.Run shows the form and runs the message loop until it closes. The form
            // was made visible earlier so it exists before the dialog opens.
            Application.Run(Program.MainForm);
        }
    }
}
