using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using Ionic.Zip;
using Xunit;

namespace AutoUpdater.Tests
{
    public class UpdateStepTests
    {
        // A local server holds ServerConfig.xml and the package Name_Version.zip; Update unpacks the package
        // over the application's folder, replacing the file it holds
        [Fact]
        public void UpdateUnpacksServerPackageIntoFolder()
        {
            var tcp = new TcpListener(IPAddress.Loopback, 0);
            tcp.Start();
            int port = ((IPEndPoint)tcp.LocalEndpoint).Port;
            tcp.Stop();
            // The random name is both the folder name and the application Name in
            // ServerConfig.xml, so the package path becomes /upd/ + name + _1.2.0.0.zip.
            string name = "App" + Guid.NewGuid().ToString("N");
            string folder = Path.Combine(Path.GetTempPath(), name);
            Directory.CreateDirectory(folder);
            File.WriteAllText(Path.Combine(folder, "Readme.txt"), "1.0.0.0");
            string config = Path.Combine(folder, "ClientConfig.xml");
            File.WriteAllText(config, "<ClientConfig><ClientAnonymous>true</ClientAnonymous><ClientPathType>http</ClientPathType>"
                + "<ClientPath>127.0.0.1:" + port + "/upd/</ClientPath></ClientConfig>");
            // The archive is built in memory; ToArray later returns its whole content whatever the
            // stream's position.
            var package = new MemoryStream();
            using (var zip = new ZipFile())
            {
                zip.AddEntry("Readme.txt", "1.2.0.0");
                zip.Save(package);
            }
            var http = new HttpListener();
            http.Prefixes.Add("http://127.0.0.1:" + port + "/upd/");
            http.Start();
            // serve is declared first so the lambda can call itself. Each accepted request re-arms
            // the listener before answering, so the package request that follows ServerConfig.xml
            // also gets a reply.
            Action serve = null;
            serve = () => http.GetContextAsync().ContinueWith(t =>
            {
                serve();
                string path = t.Result.Request.Url.AbsolutePath;
                byte[] body = path == "/upd/ServerConfig.xml"
                    ? Encoding.UTF8.GetBytes("<ServerConfig><Version>1.2.0.0</Version><Name>" + name + "</Name></ServerConfig>")
                    : path == "/upd/" + name + "_1.2.0.0.zip" ? package.ToArray() : new byte[0];
                var r = t.Result.Response;
                r.StatusCode = body.Length > 0 ? 200 : 404;
                r.OutputStream.Write(body, 0, body.Length);
                r.Close();
            });
            serve();
            try
            {
                using (var checker = new UpdateChecker(config, new Version("1.0.0.0")))
                {
                    Assert.True(checker.Check());
                    // The folder is passed explicitly here, where UpdateForm passes the current
                    // directory.
                    Program.Update(checker, folder);
                }
                Assert.Equal("1.2.0.0", File.ReadAllText(Path.Combine(folder, "Readme.txt")));
            }
            finally
            {
                http.Close();
                // The recursive delete removes the folder together with ClientConfig.xml and
                // whatever the package wrote into it.
                Directory.Delete(folder, true);
            }
        }
    }
}
