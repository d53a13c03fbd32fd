/*
 * Tests UpdateChecker against a short-lived HTTP server on the loopback address. A temporary
 * ClientConfig.xml points at the server, the server returns one ServerConfig.xml, and Check must
 * report whether that version is newer than 1.0.0.0. A second test expects the constructor to
 * reject a config file that does not exist.
 */
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using Xunit;

namespace AutoUpdater.Tests
{
    public class UpdateCheckerTests
    {
        // ClientConfig.xml points at a local server that serves ServerConfig.xml with serverVersion
        [Theory]
        [InlineData("1.2.0.0", true)]
        [InlineData("1.0.0.0", false)]
        public void CheckComparesServerVersion(string serverVersion, bool expected)
        {
            // Port 0 lets the system pick a free port; the listener is stopped at once so
            // HttpListener can bind the same number.
            var tcp = new TcpListener(IPAddress.Loopback, 0);
            tcp.Start();
            int port = ((IPEndPoint)tcp.LocalEndpoint).Port;
            tcp.Stop();
            string config = Path.GetTempFileName();
            File.WriteAllText(config, "<ClientConfig><ClientCurrentVersion>1.0.0.0</ClientCurrentVersion>"
                + "<ClientAnonymous>true</ClientAnonymous><ClientPathType>http</ClientPathType>"
                + "<ClientPath>127.0.0.1:" + port + "/upd/</ClientPath></ClientConfig>");
            var http = new HttpListener();
            http.Prefixes.Add("http://127.0.0.1:" + port + "/upd/");
            http.Start();
            try
            {
                // Answers only the first request: the ServerConfig.xml path gets the XML with
                // status 200, and any other path gets an empty 404.
                http.GetContextAsync().ContinueWith(t =>
                {
                    var r = t.Result.Response;
                    byte[] body = Encoding.UTF8.GetBytes(t.Result.Request.Url.AbsolutePath == "/upd/ServerConfig.xml"
                        ? "<ServerConfig><Version>" + serverVersion + "</Version><Name>PelsaVan</Name></ServerConfig>" : "");
                    r.StatusCode = body.Length > 0 ? 200 : 404;
                    r.OutputStream.Write(body, 0, body.Length);
                    r.Close();
                });
                using (var checker = new UpdateChecker(config, new Version("1.0.0.0")))
                    Assert.Equal(expected, checker.Check());
            }
            finally
            {
                http.Close();
                File.Delete(config);
            }
        }

        [Fact]
        public void MissingConfigThrows()
        {
            string config = Path.Combine(Path.GetTempPath(), Guid.NewGuid() + ".xml");
            // xUnit's Assert.Throws matches the exact type, so a derived exception such as
            // ArgumentNullException would fail this test.
            Assert.Throws<ArgumentException>(() => new UpdateChecker(config, new Version("1.0.0.0")));
        }
    }
}
