/*
 * Configures the Visual Basic application framework that starts the program: Main passes the
 * command-line arguments to MyProject.Application.Run, which calls OnCreateMainForm to use the
 * default Form1 instance as the main form.
 */
namespace beep_for_fun.My {
    
    internal class MyApplication : global::Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase {
        
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        public MyApplication() : base(global::Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows) {
            // Each launch runs its own copy, and closing Form1 ends the whole application.
            this.IsSingleInstance = false;
            this.EnableVisualStyles = true;
            this.SaveMySettingsOnExit = true;
            this.ShutdownStyle = global::Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses;
        }
        
        [global::System.Diagnostics.DebuggerStepThroughAttribute()]
        protected override void OnCreateMainForm() {
            this.MainForm = global::beep_for_fun.My.MyProject.Forms.Form1;
        }
        
        [global::System.STAThreadAttribute()]
        internal static void Main(string[] args) {
            global::beep_for_fun.My.MyProject.Application.Run(args);
        }
    }
}
