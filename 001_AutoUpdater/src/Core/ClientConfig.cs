namespace AutoUpdater.Core
{
    /// <summary>
    /// Where the updater looks for ServerConfig.xml (ClientConfig.xml beside AutoUpdater.exe)
    /// </summary>
    public class ClientConfig : XmlSerializationBase
    {
        public string ClientCurrentVersion { get; set; }
        public bool ClientAnonymous { get; set; }
        public string ClientUserName { get; set; }
        /// <summary>Base64 of the UTF-8 password</summary>
        public string ClientPassword { get; set; }
        public ClientPathType ClientPathType { get; set; }
        /// <summary>host[:port]/path, without the scheme</summary>
        public string ClientPath { get; set; }
    }

    /// <summary>
    /// URI scheme of ClientPath
    /// </summary>
    public enum ClientPathType
    {
        http,
        ftp,
        ftps
    }
}
