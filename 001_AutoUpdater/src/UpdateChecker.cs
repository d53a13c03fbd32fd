/*
 * Loads a client config file, prepares a WebClient (with credentials unless the config is
 * anonymous), then on Check downloads ServerConfig.xml from the configured location and compares
 * its version with the running one. The constructor must run before Check, and Check must run
 * before anything that reads ServerConfg, such as RunApplication or Program.Update. Registering an
 * "ftps" prefix routes ftps URIs to FTP requests with SSL enabled. RunUpdate relaunches
 * AutoUpdater.exe with the arguments Main expects.
 */
using AutoUpdater.Core;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Security;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Windows.Forms;
using System.Xml.Serialization;

namespace AutoUpdater
{
    public class UpdateChecker : IDisposable
    {
        public ClientConfig ClientConfg { get; set; }
        public ServerConfig ServerConfg { get; set; }
        public WebClient Downloader { get; set; }

        /// <summary>
        /// Version supplied by the caller; compared in Check and passed on by RunUpdate.
        /// </summary>
        Version _ActualVersion;
        public string CurrentVersion;
        public string NewVersion;
        /// <summary>
        /// Kept so RunUpdate can hand the same config to the relaunched process.
        /// </summary>
        string _configPath;

        public void Dispose()
        {
            if (Downloader != null)
            {
                Downloader.Dispose();
                Downloader = null;
            }
        }

        private void RegisterFtps()
        {
            // Process-wide setting: replaces any earlier callback and accepts a certificate only
            // when there are no SSL policy errors.
            System.Net.ServicePointManager.ServerCertificateValidationCallback =
                           (se, cert, chain, sslerror) =>
                           {
                               return sslerror == SslPolicyErrors.None;
                           };
            // RegisterPrefix returns false without replacing anything when "ftps" is already
            // registered, so later instances change nothing.
            WebRequest.RegisterPrefix("ftps", new FtpsWebRequestCreator());
        }

        public bool IsProcessOpen(string name)
        {
            // by name: a process that ends while the list is read is passed over
            return Process.GetProcessesByName(name).Length > 0;
        }

        /// <summary>
        /// Throws ArgumentException when the file is missing or does not deserialize as
        /// ClientConfig.
        /// </summary>
        public UpdateChecker(string configPath, Version actualVersion)
        {
            _configPath = configPath;
            RegisterFtps();
            Downloader = new WebClient();

            if (!File.Exists(configPath))
            {
                throw new ArgumentException("Config file is not exist.");
            }

            this.ClientConfg = XmlSerializationBase.Load(configPath, typeof(ClientConfig)) as ClientConfig;

            if (this.ClientConfg == null)
            {
                throw new ArgumentException("Config is not loaded.");
            }

            if (!ClientConfg.ClientAnonymous)
            {
                // The password is stored as Base64 of its UTF-8 bytes; the domain is empty.
                this.Downloader.Credentials = new NetworkCredential(ClientConfg.ClientUserName,
                     Encoding.UTF8.GetString(Convert.FromBase64String(ClientConfg.ClientPassword)), "");
            }

            this._ActualVersion = actualVersion;

            CurrentVersion = actualVersion.ToString();
        }

        public bool Check()
        {

            // TrimEnd strips trailing slashes so exactly one separator precedes the file name.
            Uri uri = new Uri(ClientConfg.ClientPathType.ToString() + "://" + ClientConfg.ClientPath.TrimEnd("/".ToCharArray()) + "/ServerConfig.xml");

            Byte[] configByte = Downloader.DownloadData(uri);

            ServerConfg = XmlSerializationBase.Load(new MemoryStream(configByte), typeof(ServerConfig)) as ServerConfig;

            NewVersion = ServerConfg.Version;

            // Version compares component by component, so "1.10" counts as newer than "1.9".
            if (new Version(ServerConfg.Version) > _ActualVersion)
            {
                return true;
            }

            return false;
        }

        public void RunUpdate()
        {
            // The config path is quoted so spaces survive argument splitting.
            Process.Start("AutoUpdater.exe", "\"" + _configPath + "\" " + _ActualVersion.ToString());
        }

        internal void RunApplication()
        {
            string fileName = ServerConfg.Name + ".exe";
            // Rejects names containing directory parts, such as "..\x", whose file name "x.exe"
            // differs from "..\x.exe".
            if (String.IsNullOrEmpty(ServerConfg.Name) || Path.GetFileName(fileName) != fileName)
            {
                throw new InvalidOperationException("Application name is not valid.");
            }
            Process.Start(Path.Combine(Environment.CurrentDirectory, fileName));
        }

        private sealed class FtpsWebRequestCreator : IWebRequestCreate
        {
            public WebRequest Create(Uri uri)
            {
                // Removing index 3 drops the "s" of "ftps", leaving an ftp URI for the built-in
                // FTP handler; EnableSsl then adds the encryption.
                FtpWebRequest req
                 = WebRequest.Create(uri.AbsoluteUri.Remove(3, 1)) as FtpWebRequest;
                req.EnableSsl = true;
                req.UseBinary = true;
                req.Method = WebRequestMethods.Ftp.DownloadFile;
                return req;
            }
        }
    }
}
