/*
 * Starts an update check and shows UpdateForm with the checked UpdateChecker, taking the config
 * path and current version either from the first two arguments or from ClientConfig.xml beside the
 * executable. A named mutex lets only one instance run at a time. Check's boolean result is not
 * used here; the form receives the checker with ServerConfg and NewVersion already filled. Update
 * waits until the target application has exited, downloads its zip package from the same location
 * as ServerConfig.xml, and unpacks it over a folder.
 */
using System;
using System.IO;
using Ionic.Zip;
using AutoUpdater.Core;
using System.Threading;
using System.Windows.Forms;

namespace AutoUpdater
{
    static class Program
    {
        public static Mutex AppMutex { get; set; }
        static string appGuid = "c0a76b5a-12ab-45c5-b9d9-d693faa6e7b9";

        /// <summary>
        /// Главная точка входа для приложения.
        /// </summary>
        [STAThread]
        static void Main(string[] args)
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);

            // The "Global\" prefix makes the mutex visible across sessions; keeping it in a static
            // property keeps it referenced while the application runs.
            AppMutex =
                  new Mutex(false, @"Global\" + appGuid);
            // A zero timeout returns at once; false means another instance holds the mutex, so
            // this one exits without showing anything.
            if (!AppMutex.WaitOne(0, false))
            {
                return;
            }

            // With fewer than two arguments the local config is used, and a single argument is
            // ignored; if that file is missing, Main simply returns.
            if (args == null || args.Length < 2)
            {
                string config = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClientConfig.xml");
                if (File.Exists(config))
                {
                    var c = XmlSerializationBase.Load(config, typeof(ClientConfig)) as ClientConfig;
                    if (c == null)
                        throw new ArgumentException("Config is not loaded.");

                    // Version throws on a malformed ClientCurrentVersion string.
                    UpdateChecker checker = new UpdateChecker(config, new Version(c.ClientCurrentVersion));
                    checker.Check();
                    Application.Run(new UpdateForm() { Checker = checker });
                }
            }
            else
            {
                // Matches the argument shape built by RunUpdate: quoted config path, then version.
                UpdateChecker checker = new UpdateChecker(args[0], new Version(args[1]));
                checker.Check();
                Application.Run(new UpdateForm() { Checker = checker });
            }
        }

        /// <summary>
        /// Waits while the application (ServerConfig.Name) runs, then downloads its package
        /// Name_Version.zip from the server folder of the config and unpacks it over folder
        /// </summary>
        internal static void Update(UpdateChecker checker, string folder)
        {
            // Polls by process name every 500 ms until no process with that name remains.
            while (checker.IsProcessOpen(checker.ServerConfg.Name))
                Thread.Sleep(500);
            Uri uri = new Uri(checker.ClientConfg.ClientPathType.ToString() + "://" + checker.ClientConfg.ClientPath.TrimEnd("/".ToCharArray())
                + "/" + checker.ServerConfg.Name + "_" + checker.ServerConfg.Version + ".zip");
            // The whole package is held in memory before extraction, and existing files are
            // replaced without prompting.
            using (ZipFile zip = ZipFile.Read(new MemoryStream(checker.Downloader.DownloadData(uri))))
                zip.ExtractAll(folder, ExtractExistingFileAction.OverwriteSilently);
        }
    }
}
