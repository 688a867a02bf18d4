/*
 * Resolves a per-user documents folder, opens a settings ini file there on first use, and picks
 * the thread culture from a stored "Language" value. SetCulture uses the inherited Exists and Read
 * to honour a stored en-GB or it-IT code. When Exists is false, it switches any non-Italian
 * culture to en-GB. SwitchITA and SwitchENG only record a code through the inherited Store, so
 * SetCulture must run afterwards for the change to reach the thread.
 */
namespace EasyT201DCH_HW2
{
    using it.seneca.simpleworkspace;
    using System;
    using System.Globalization;
    using System.IO;
    using System.Reflection;
    using System.Threading;
    using System.Windows.Forms;
    using it.seneca.controls;
    /// <summary>
    /// Workspace class
    /// </summary>
    internal class Workspace : it.seneca.simpleworkspace.Workspace
    {
        /// <summary>
        /// Cached reader shared by all callers; built on the first EasyIniReader call and then
        /// reused for the life of the process.
        /// </summary>
        private static EasyIniReader ini;
        private const string ita = "ita";
        private const string eng_code = "en-GB";
        private const string ita_code = "it-IT";
        /// <summary>
        /// Documents directory
        /// </summary>
        public static string Documents()
        {
            // Personal maps to the user's documents folder; the folder is created here so callers
            // can write into it immediately.
            string documents = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Const.DOCUMENTS);

            if (!Directory.Exists(documents))
            {
                Directory.CreateDirectory(documents);
            }
            return documents;
        }
        /// <summary>
        /// Get version
        /// </summary>
        public static string Version
        {
            get
            {
                Version r = Assembly.GetExecutingAssembly().GetName().Version;
                return string.Format("{0}.{1}.{2}.{3}", r.Major, r.Minor, r.Build, r.Revision);
            }
        }
        /// <summary>
        /// Set Culture
        /// </summary>
        public static void SetCulture()
        {
            if (Exists)
            {
                // The stored English or Italian setting changes the thread cultures; any other
                // stored value leaves the current cultures in place.
                if (IsEnglish)
                {
                    Thread.CurrentThread.CurrentCulture = EngCulture;
                    Thread.CurrentThread.CurrentUICulture = EngCulture;
                }
                else if (Read("Language") == ita_code)
                {
                    Thread.CurrentThread.CurrentCulture = ItaCulture;
                    Thread.CurrentThread.CurrentUICulture = ItaCulture;
                }
            }
            else
            {
                // Italian cultures report "ita", so an it-CH machine keeps its culture while a
                // de-DE machine is switched to en-GB.
                if (Thread.CurrentThread.CurrentCulture.ThreeLetterISOLanguageName != ita)
                {
                    Thread.CurrentThread.CurrentCulture = EngCulture;
                    Thread.CurrentThread.CurrentUICulture = EngCulture;
                }
            }
        }
        /// <summary>
        /// Check if it's english
        /// </summary>
        public static bool IsEnglish
        {
            get
            {
                // Exact, case-sensitive comparison, so a stored "en-gb" is not treated as English.
                return Read("Language") == eng_code;
            }
        }
        /// <summary>
        /// Easyini reader
        /// </summary>
        static EasyIniReader EasyIniReader()
        {
            // The ini path is fixed on the first call; later calls return the same reader.
            if (ini == null)
            {
                string path = Path.Combine(Documents(), "EASY T201DCH_MU.ini");

                if (!Directory.Exists(Documents()))
                {
                    Directory.CreateDirectory(Documents());
                }
                ini = new EasyIniReader(path);
            }
            return ini;
        }
        /// <summary>
        /// Set Italian Language
        /// </summary>
        public static void SwitchITA()
        {
            // Only the stored value changes; the running thread keeps its culture until SetCulture
            // is called again.
            Store("Language", ita_code, true);
        }
        /// <summary>
        /// Set English Language
        /// </summary>
        public static void SwitchENG()
        {
            Store("Language", eng_code, true);
        }
        /// <summary>
        /// Get English Culture
        /// </summary>
        public static CultureInfo EngCulture
        {
            get
            {
                // Each get builds a new CultureInfo object rather than returning a cached one.
                return CultureInfo.CreateSpecificCulture(eng_code);
            }
        }

        /// <summary>
        /// Get Italian Culture
        /// </summary>
        public static CultureInfo ItaCulture
        {
            get
            {
                return CultureInfo.CreateSpecificCulture(ita_code);
            }
        }

        /// <summary>
        /// Get current culture
        /// </summary>
        public static CultureInfo Culture
        {
            get
            {
                // Reflects only the calling thread, which is the only thread SetCulture changes.
                return Thread.CurrentThread.CurrentCulture;
            }
        }
    }
}
