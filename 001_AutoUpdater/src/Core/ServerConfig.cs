namespace AutoUpdater.Core
{
    /// <summary>
    /// ServerConfig.xml, downloaded from ClientConfig.ClientPath
    /// </summary>
    public class ServerConfig : XmlSerializationBase
    {
        public string Version { get; set; }
        /// <summary>Application file name without ".exe"</summary>
        public string Name { get; set; }
    }
}
