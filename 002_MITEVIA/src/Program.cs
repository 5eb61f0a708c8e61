/*
 * Starts the Windows Forms application on an STA thread showing frmSimulator. Before that it hooks
 * assembly resolution so TerminalControls.dll can be loaded from an embedded resource rather than
 * from disk.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using MITEVIA.Properties;
using System.Reflection;
using System.IO;

namespace MITEVIA
{
    static class Program
    {
        /// <summary>
        /// The main entry point for the application.
        /// </summary>
        [STAThread]
        static void Main()
        {
            // Registered before the form is created, so a failed load during its construction
            // already reaches the handler.
            AppDomain.CurrentDomain.AssemblyResolve +=
                new ResolveEventHandler(CurrentDomain_AssemblyResolve);

            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new frmSimulator());
        }

        /// <summary>
        /// Every request returns the embedded TerminalControls.dll, whatever assembly args names.
        /// First throws if no resource name ends with that file name.
        /// </summary>
        private static Assembly CurrentDomain_AssemblyResolve(object sender, ResolveEventArgs args)
        {
            string resourceName = "TerminalControls.dll";
            resourceName = Assembly.GetExecutingAssembly().GetManifestResourceNames().First(r => r.EndsWith(resourceName));

            using (Stream stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName))
            {
                byte[] assemblyData = new byte[stream.Length];

                stream.Read(assemblyData, 0, assemblyData.Length);

                return Assembly.Load(assemblyData);
            }
        }
    }
}
