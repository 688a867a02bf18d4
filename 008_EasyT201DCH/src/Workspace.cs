/// <summary>Simple data workspace for application EASY T201DCH.</summary>

namespace EasyT201DCH
{
    using System;
    using System.Globalization;
    using System.IO;
    using System.Reflection;
    using System.Threading;

    using it.seneca.controls;
    using it.seneca.simpleworkspace;

    class Workspace : it.seneca.simpleworkspace.Workspace
    {
        /// <summary>Abbreviation of the Italian language.</summary>
        private const string ita = "ita";

        /// <summary>Culture code for English.</summary>
        private const string eng_code = "en-GB";

        /// <summary>Culture code for Italian.</summary>
        private const string ita_code = "it-IT";

        /// <summary>Ini file</summary>
        static private EasyIniReader ini = null;

        /// <summary>Documents folder of the application.</summary>
        /// <returns>The path for the EasyT201DCH's folder where reside all files.</returns>
        public static new string Documents()
        {
            // This runs on every call. CreateDirectory also creates the intermediate parent folder
            // if it is missing, and does nothing when the folder already exists.
            string folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Const.DOCUMENTS);
            if (!Directory.Exists(folder))
            {
                Directory.CreateDirectory(folder);
            }

            return folder;
        }

        /// <summary>Read version info.</summary>
        public static new string Version
        {
            get
            {
                Version version = Assembly.GetExecutingAssembly().GetName().Version;
                return string.Format("{0}.{1}.{2}.{3}", version.Major, version.Minor, version.Build, version.Revision);
            }
        }

        /// <summary>Set current localization.</summary>
        public static new void SetCulture()
        {
            if (Workspace.Exists)
            {
                // With saved settings English or Italian switches the thread; any other stored
                // value leaves the culture Windows gave the thread in place.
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
                if (Thread.CurrentThread.CurrentCulture.ThreeLetterISOLanguageName != ita)
                {
                    Thread.CurrentThread.CurrentCulture = EngCulture;
                    Thread.CurrentThread.CurrentUICulture = EngCulture;
                }
            }
        }
        
        /// <summary>Get if the spoke language is English.</summary>
        public static new bool IsEnglish
        {
            get
            {
                // The stored value must equal "en-GB" exactly. A missing or different value counts
                // as not English.
                return Workspace.Read("Language") == eng_code;
            }
        }

        /// <summary>Get the EasyIniReader to use.</summary>
        private static EasyIniReader EasyIniReader()
        {
            // The reader is created lazily once and cached for all later calls.
            if (ini == null)
            {
                string INI_FILE = Path.Combine(Workspace.Documents(), "EASY T201DCH.ini");
                // Documents() already creates the folder, so this check only repeats that
                // guarantee.
                if (!Directory.Exists(Workspace.Documents())) Directory.CreateDirectory(Workspace.Documents());
                ini = new EasyIniReader(INI_FILE);
            }

            return ini;
        }

        /// <summary>Select Italian language.</summary>
        public static new void SwitchITA()
        {
            // This stores the full culture code, which IsEnglish compares against. SetCulture is
            // not called here, so the running thread keeps its current culture.
            Workspace.Store("Language", ita_code, true);
        }

        /// <summary>Select English language.</summary>
        public static new void SwitchENG()
        {
            Workspace.Store("Language", eng_code, true);
        }

        /// <summary>English culture.</summary>
        public static new CultureInfo EngCulture { get { return CultureInfo.CreateSpecificCulture(eng_code); } }
        
        /// <summary>Italian culture.</summary>
        public static new CultureInfo ItaCulture { get { return CultureInfo.CreateSpecificCulture(ita_code); } }

        /// <summary>Current culture.</summary>
        public static new CultureInfo Culture { get { return Thread.CurrentThread.CurrentCulture; } }
    }
}
