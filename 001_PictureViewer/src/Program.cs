using System;
using System.Windows.Forms;

namespace PictureViewer
{
    static class ImageViewer {
        internal static Form MainForm;
        internal static PictureBox ImageBox;
        internal static OpenFileDialog OpenDialog;
        [System.STAThreadAttribute()]
        public static void Main()
        {
            MainForm = new Form();
            MainForm.Visible = true;
            MainForm.TopMost = true;
            MainForm.Text = "Picture Viewer";
            ImageBox = new PictureBox();
            OpenDialog = new OpenFileDialog();

            // Set properties of OpenDialog
            OpenDialog.Title = "Choose An Image To View";
            // Filter entries alternate label and pattern, giving three choices.
            OpenDialog.Filter = "Jpeg | *.jpg | Bitmap | *.bmp | All Image Files | *.*";

            // Show Dialog
            var result = OpenDialog.ShowDialog();

            // ImageBox
            ImageBox.Dock = DockStyle.Fill;

            // When the dialog is cancelled, or the chosen file is no picture, the empty picture box
            // is still added, so the window opens blank.
            if (result == DialogResult.OK)
            {
                // GDI+ refuses a file that is no picture with ArgumentException, or under Mono
                // with OutOfMemoryException.
                try
                {
                    ImageBox.Load(OpenDialog.FileName);
                }
                catch (Exception ex) when (ex is ArgumentException || ex is OutOfMemoryException)
                {
                    MessageBox.Show("The chosen file is not a picture.", "Picture Viewer");
                }
            }

            MainForm.Controls.Add(ImageBox);

            // Application.Run shows the form and runs the message loop until it closes. The form
            // was made visible earlier so it exists before the dialog opens.
            Application.Run(MainForm);
        }
    }
}
