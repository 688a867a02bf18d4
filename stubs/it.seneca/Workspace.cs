// Stands in for the maker's outside library it.seneca.* (namespace it.seneca.simpleworkspace):
// the program's settings store, a key/value file in a folder under the user's documents.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Linq;

namespace it.seneca.simpleworkspace
{
    public enum WorkspaceDirectory { Documents }

    public class Workspace
    {
        private static string file;
        private static Dictionary<string, string> values;

        /// <summary>
        /// Sets the file the values live in: root folder + subFolder + fileName. The name and the
        /// number are kept as given.
        /// </summary>
        public static void Configure(WorkspaceDirectory root, string subFolder, string name, int size, string fileName)
        {
            file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), subFolder, fileName);
            values = null;
        }

        /// <summary>True when the settings file is on disk.</summary>
        public static bool Exists
        {
            get { return file != null && File.Exists(file); }
        }

        /// <summary>The stored value, or null when the key is missing.</summary>
        public static string Read(string key)
        {
            string value;
            return Values().TryGetValue(key, out value) ? value : null;
        }

        /// <summary>Keeps the value; with save the file is written at once.</summary>
        public static void Store(string key, string value, bool save)
        {
            Values()[key] = value;
            if (save)
            {
                Directory.CreateDirectory(Path.GetDirectoryName(file));
                new XElement("workspace", values.Select(v => new XElement("item", new XAttribute("key", v.Key), new XAttribute("value", v.Value ?? ""))))
                    .Save(file);
            }
        }

        private static Dictionary<string, string> Values()
        {
            if (values == null)
            {
                values = new Dictionary<string, string>();
                if (Exists)
                {
                    foreach (XElement e in XElement.Load(file).Elements("item"))
                        values[(string)e.Attribute("key")] = (string)e.Attribute("value");
                }
            }
            return values;
        }
    }

    /// <summary>An ini settings file of the program (only its path is kept).</summary>
    public class EasyIniReader
    {
        public string Path { get; private set; }

        public EasyIniReader(string path)
        {
            Path = path;
        }
    }
}
