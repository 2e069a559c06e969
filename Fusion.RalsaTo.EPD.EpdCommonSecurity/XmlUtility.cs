/*
 * Creates XmlDocument instances from a file path, a byte array or an XML string, all with
 * whitespace preserved. Whitespace must stay intact because signature verification hashes the
 * document's exact content, so dropped whitespace nodes would make a valid signature fail.
 */
using System.IO;
using System.Xml;

namespace Fusion.RalsaTo.EPD.EpdCommonSecurity
{
    public class XmlUtility
    {
        private static XmlDocument GetXmlDocument()
        {
            var document = new XmlDocument();
            document.PreserveWhitespace = true;
            return document;
        }

        public static XmlDocument GetXmlDocument(string fileName)
        {
            var document = GetXmlDocument();
            document.Load(fileName);
            return document;
        }

        public static XmlDocument GetXmlDocument(byte[] byteArray)
        {
            var document = GetXmlDocument();
            document.Load(new MemoryStream(byteArray));
            return document;
        }

        public static XmlDocument GetXmlDocumentFromString(string xmlDocument)
        {
            var document = GetXmlDocument();
            document.LoadXml(xmlDocument);
            return document;
        }

        /// <summary>
        /// The private constructor stops instances from being created, so only the static loaders
        /// are used.
        /// </summary>
        private XmlUtility()
        {
        }
    }
}
