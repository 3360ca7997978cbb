/*
 * Starts the calculator through the Visual Basic application framework: Main takes the
 * MyApplication that MyProject creates on first access and calls Run, and the framework then calls
 * OnCreateMainForm to make Form1 the main window. The constructor sets the framework's options
 * before Run reads them.
 */
namespace Quadratic_Formula_Calculator.My
{
    // The Visual Basic compiler writes My.MyProject and the start for its own projects; C# gets
    // them written out here, as the Visual Basic parts' My/MyApplication.Designer.vb have them.
    internal static class MyProject
    {
        private static MyApplication application;

        internal static MyApplication Application
        {
            get
            {
                if (application == null)
                {
                    application = new MyApplication();
                }
                return application;
            }
        }
    }

    internal class MyApplication : global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase
    {
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        public MyApplication() : base(global::Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
        {
            this.IsSingleInstance = false;
            this.EnableVisualStyles = true;
            this.SaveMySettingsOnExit = true;
            // With AfterMainFormCloses, closing Form1 ends Run and so Main, and
            // SaveMySettingsOnExit saves settings at that point.
            this.ShutdownStyle = global::Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses;
        }

        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        protected override void OnCreateMainForm()
        {
            this.MainForm = new global::Quadratic_Formula_Calculator.Form1();
        }

        /// <summary>
        /// Windows Forms needs a single-threaded apartment on the thread that runs its windows.
        /// </summary>
        [global::System.STAThread()]
        internal static void Main(string[] args)
        {
            MyProject.Application.Run(args);
        }
    }
}
