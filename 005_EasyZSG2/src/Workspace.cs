/*
 * Chooses the thread culture from a stored Language value, which it reads and writes through the
 * inherited Read and Store. SetCulture applies the stored choice when settings exist, and
 * otherwise falls back to English unless the system language is Italian. SwitchITA and SwitchENG
 * record the choice, and Version formats the assembly version.
 */
using System;
using System.IO;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using it.seneca.controls;
using it.seneca.simpleworkspace;
using System.Globalization;

namespace EasyZSG2 {
    class Workspace : it.seneca.simpleworkspace.Workspace {

        private const string ita = "ita";

        private const string eng_code = "en-GB";
        private const string ita_code = "it-IT";

        /// <summary>
        /// Builds the application folder under the user's Personal folder and creates it if
        /// missing, so callers can write into it at once.
        /// </summary>
        public static string Documents() {
            var docs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), Const.DOCUMENTS);
            if (!Directory.Exists(docs)) Directory.CreateDirectory(docs);
            return docs;
        }


        public static string Version {
            get {
                Version v = Assembly.GetExecutingAssembly().GetName().Version;
                // Joins all four version parts with dots, for example 1.2.0.0.
                return string.Format("{0}.{1}.{2}.{3}", v.Major, v.Minor, v.Build, v.Revision);
            }
        }

        /// <summary>
        /// With settings present, a value other than en-GB or it-IT leaves the thread unchanged.
        /// Without settings, a German system gets en-GB and an Italian one keeps its own culture.
        /// </summary>
        public static void SetCulture() {
            if (Exists) {
                if (IsEnglish) {
                    Thread.CurrentThread.CurrentCulture = EngCulture;
                    Thread.CurrentThread.CurrentUICulture = EngCulture;
                }
                else if (Read("Language") == ita_code) {
                    Thread.CurrentThread.CurrentCulture = ItaCulture;
                    Thread.CurrentThread.CurrentUICulture = ItaCulture;
                }
            }
            else {
                if (Thread.CurrentThread.CurrentCulture.ThreeLetterISOLanguageName != ita) {
                    Thread.CurrentThread.CurrentCulture = EngCulture;
                    Thread.CurrentThread.CurrentUICulture = EngCulture;
                }
            }
        }

        public static bool IsEnglish {
            get {
                // Any stored value other than en-GB, including none, counts as not English.
                return Read("Language") == eng_code;
            }
        }

        static EasyIniReader ini = null;
        static EasyIniReader EasyIniReader() {
            // The reader is created once and cached, so later calls return the same instance.
            if (ini == null) {
                var path = Path.Combine(Documents(), @"EASY ZSG2.ini");
                if (!Directory.Exists(Documents())) Directory.CreateDirectory(Documents());
                ini = new EasyIniReader(path);
            }
            return ini;
        }

        public static void SwitchITA() {
            Store("Language", ita_code, true);
        }

        public static void SwitchENG() {
            Store("Language", eng_code, true);
        }

        public static CultureInfo EngCulture {
            get {
                // A specific culture so number and date formatting can use it.
                return CultureInfo.CreateSpecificCulture(eng_code);
            }
        }

        public static CultureInfo ItaCulture {
            get {
                return CultureInfo.CreateSpecificCulture(ita_code);
            }
        }

        public static CultureInfo Culture {
            get {
                // This is whatever culture SetCulture last set on the current thread, since other
                // threads keep their own.
                return Thread.CurrentThread.CurrentCulture;
            }
        }
    }
}
