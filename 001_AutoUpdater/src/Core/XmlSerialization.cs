using System;
using System.Text;
using System.Xml;
using System.IO;
using System.Xml.Serialization;

namespace AutoUpdater.Core
{
    /// <summary>
    /// XML serialization abstract class
    /// This abstraction makes possible .NET assemblies that are serialized as XML fragments
    /// </summary>
    /// <example>
    /// Following example demonstrates a class derived from XmlSerialization abstraction
    /// public class Address : XmlSerialization
    /// {
    ///     public string City = "";
    ///    public string Country = "";
    /// }
    /// </example>
    /// <remarks>
    /// XmlSerialization class allows simple and easy serialization for the objects that have public access
    /// No configuration required
    /// </remarks>

    public abstract class XmlSerializationBase
    {
        #region Constructors
        protected XmlSerializationBase()
        {
        }
        #endregion

        #region Deserialize object from disk, stream reader, text reader or xml reader based upon object type
        /// <summary>
        /// Deserializes an object from a stream
        /// </summary>
        /// <param name="fs">
        /// The stream which contains xml
        /// </param>
        /// <param name="objectType">
        /// The type of object to deserialize
        /// </param>
        /// <returns>Returns a deserialized object</returns>
        
        public static XmlSerializationBase Load(Stream fs,Type objectType)
        {
            return Load(fs, objectType, true);
        }

        public static XmlSerializationBase Load(TextReader reader,Type objectType)
        {
            return Load(reader, objectType, true);
        }

        public static XmlSerializationBase Load(string sFilePath, Type objectType)
        {
            if (File.Exists(sFilePath))
            {
                using (StreamReader reader = new StreamReader(sFilePath))
                {
                    return Load(reader, objectType, true);

                }
            }

            else
            {
                return null;
            }
        }

       

        public static XmlSerializationBase Load(XmlReader reader, Type objectType)
        {
            return Load(reader, objectType, true);
        }


        /// <summary>
        /// Deserialize objects from forward reading stream
        /// </summary>
        /// <param name="fs">stream which contains xml</param>
        /// <param name="objectType">Objecttype which is retrieved from xml document</param>
        /// <param name="AutoClose">specialized whether stream should be closed after fragment has been extracted
        /// from stream </param>
        public static XmlSerializationBase Load(Stream fs, Type objectType, bool AutoClose)
        {
            XmlSerializer xmlSerializer = null;
            try
            {
                xmlSerializer = new XmlSerializer(objectType);

                return (XmlSerializationBase)xmlSerializer.Deserialize(fs);
            }

            finally
            {
                if (AutoClose)
                {
                    fs.Close();
                }
            }

        }


        /// <summary>
        /// Deserialize objects from text reader
        /// </summary>
        /// <param name="reader">stream which contains xml</param>
        /// <param name="objectType">Objecttype which is retrieved from xml document</param>
        /// <param name="AutoClose">specialized whether stream should be closed after fragment has been extracted
        /// from stream </param>
        public static XmlSerializationBase Load(TextReader reader, Type objectType, bool AutoClose)
        {
            XmlSerializer xmlSerializer = null;
            try
            {
                xmlSerializer = new XmlSerializer(objectType);

                return (XmlSerializationBase)xmlSerializer.Deserialize(reader);
            }


            finally
            {
                if (AutoClose)
                {

                    reader.Close();

                }
            }

        }

        /// <summary>
        /// Deserialize objects from forward reading stream
        /// </summary>
        /// <param name="reader">stream which contains xml fragments</param>
        /// <param name="objectType">Objecttype which is retrieved from xml document</param>
        /// <param name="AutoClose">specialized whether stream should be closed after fragment has been extracted
        /// from stream </param>
        public static XmlSerializationBase Load(XmlReader reader, Type objectType, bool AutoClose)
        {
            XmlSerializer xmlSerializer = null;
            try
            {
                xmlSerializer = new XmlSerializer(objectType);

                return (XmlSerializationBase)xmlSerializer.Deserialize(reader);
            }

            finally
            {
                if (AutoClose)
                {
                    reader.Close();
                }
            }

        }

        #endregion

        #region Save object to file, text writer or xml writer based upon object type

        /// <summary>
        /// Serialize an object to filestream specified by parameter
        /// </summary>
        /// <param name="fs">The stream to serialize to</param>

        public void Save(FileStream fs)
        {
            Save(fs, true);
        }

        /// <summary>
        /// Serialize an object to text-writer specified by parameter
        /// </summary>
        /// <param name="writer">The writer to serialize to</param>
        
        public void Save(TextWriter writer)
        {
            Save(writer, true);

        }

        public void Save(string sFilePath)
        {
            using (StreamWriter writer = new StreamWriter(sFilePath, false, Encoding.UTF8))
            {
                Save(writer, true);

            }
        }

        /// <summary>
        /// Serialize an object to xml-writer specified by parameter
        /// </summary>
        /// <param name="writer">The writer to serialize to</param>
        
        public void Save(XmlWriter writer)
        {
            Save(writer, true);
        }

        /// <summary>
        ///  Serialize an object to file stream specified by parameter
        /// </summary>
        /// <param name="fs">stream to which object should be serialized</param>
        /// <param name="AutoClose">True if stream should be closed after the operation is complete</param>
        public void Save(FileStream fs, bool AutoClose)
        {
            try
            {
                XmlSerializer serializer = new XmlSerializer(GetType());

                serializer.Serialize(fs, this);

            }

            finally
            {
                if (AutoClose)
                {

                    fs.Close();
                }
            }
        }

        /// <summary>
        ///  Serialize an object to text writer specified by parameter
        /// </summary>
        /// <param name="writer">object to which object should be serialized</param>
        /// <param name="AutoClose">True if writer should be closed after the operation is complete</param>
        public void Save(TextWriter writer, bool AutoClose)
        {
            try
            {
                XmlSerializer serializer = new XmlSerializer(GetType());

                serializer.Serialize(writer, this);

            }

            finally
            {
                if (AutoClose)
                {

                    writer.Close();
                }
            }

        }

        /// <summary>
        ///  Serialize an object to xml writer specified by parameter
        /// </summary>
        /// <param name="writer">object to which object should be serialized</param>
        /// <param name="AutoClose">True if writer should be closed after the operation is complete</param>
        public void Save(XmlWriter writer, bool AutoClose)
        {
            try
            {
                XmlSerializer serializer = new XmlSerializer(GetType());

                serializer.Serialize(writer, this);

            }

            finally
            {
                if (AutoClose)
                {

                    writer.Close();
                }
            }

        }

        #endregion

        #region Retrieve raw xml from stream e.g., String, XML document or XmlReader
        /// <summary>
        /// Return an XML as string
        /// </summary>
        /// <returns>Returns an XML in string format</returns>
        public string ToXml()
        {

            try
            {
                XmlSerializer serializer = new XmlSerializer(GetType());

                MemoryStream memStream = new MemoryStream();

                serializer.Serialize(memStream, this);

                memStream.Position = 0;

                return System.Text.Encoding.UTF8.GetString(memStream.GetBuffer(), 0, (int)memStream.Length);
            }

            catch
            {

                return "";
            }

        }

       
        /// <summary>
            /// Return an xml as xml document
            /// </summary>
        public XmlDocument ToXmlDocument()
        {
            XmlDocument xmlDoc = new XmlDocument();

            xmlDoc.LoadXml(this.ToXml());

            return xmlDoc;

        }

        #endregion
    }


   
}
