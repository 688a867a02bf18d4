using System.Drawing;
using System.Globalization;
using System.Resources;

namespace EasyZSG2.Properties
{
    /// <summary>
    /// The program's strings and button images (EasyZSG2.Properties.Resources).
    /// </summary>
    internal class Resources
    {
        private static ResourceManager resourceMan;

        internal static ResourceManager ResourceManager
        {
            get
            {
                if (resourceMan == null)
                    resourceMan = new ResourceManager("EasyZSG2.Properties.Resources", typeof(Resources).Assembly);
                return resourceMan;
            }
        }

        internal static CultureInfo Culture { get; set; }

        internal static string DEVICE_NO_CONN { get { return ResourceManager.GetString("DEVICE_NO_CONN", Culture); } }
        internal static string NO_SYNC { get { return ResourceManager.GetString("NO_SYNC", Culture); } }
        internal static Bitmap connetti4545 { get { return (Bitmap)ResourceManager.GetObject("connetti4545", Culture); } }
        internal static Bitmap Nuovo4545 { get { return (Bitmap)ResourceManager.GetObject("Nuovo4545", Culture); } }
        internal static Bitmap salva4545 { get { return (Bitmap)ResourceManager.GetObject("salva4545", Culture); } }
        internal static Bitmap apri4545 { get { return (Bitmap)ResourceManager.GetObject("apri4545", Culture); } }
        internal static Bitmap test_cfg4545 { get { return (Bitmap)ResourceManager.GetObject("test_cfg4545", Culture); } }
        internal static Bitmap invia4545 { get { return (Bitmap)ResourceManager.GetObject("invia4545", Culture); } }
        internal static Bitmap leggi4545 { get { return (Bitmap)ResourceManager.GetObject("leggi4545", Culture); } }
    }
}
