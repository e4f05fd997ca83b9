using System;
using System.Windows.Forms;

namespace KxxRLSample
{
    /// <summary>
    /// Example: opens the KDIOForm panel for the unit ID given on the command line, doing the
    /// caller's part as Form1 does for KRLForm (load the driver, Show, then SetId).
    /// </summary>
    static class Program
    {
        [STAThread]
        static void Main(string[] args)
        {
            TUSBKDIO.TUSBKRL_Load();
            KDIOForm panel = new KDIOForm();
            panel.Show();
            panel.SetId(short.Parse(args[0]));
            // SetId closes the panel when the unit doesn't answer.
            if (!panel.IsDisposed)
            {
                Application.Run(panel);
            }
            TUSBKDIO.TUSBKRL_Unload();
        }
    }
}
