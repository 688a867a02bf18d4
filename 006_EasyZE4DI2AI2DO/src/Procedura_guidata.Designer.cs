namespace Easy_ZE_4DI2AI2DO
{
    using System.Runtime.CompilerServices;

    public partial class Procedura_guidata : System.Windows.Forms.Form
    {
        [AccessedThroughProperty("PictureBox27")]
        private System.Windows.Forms.PictureBox _PictureBox27;
        internal virtual System.Windows.Forms.PictureBox PictureBox27
        {
            get { return _PictureBox27; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _PictureBox27 = value; }
        }

        [AccessedThroughProperty("PictureBox28")]
        private System.Windows.Forms.PictureBox _PictureBox28;
        internal virtual System.Windows.Forms.PictureBox PictureBox28
        {
            get { return _PictureBox28; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _PictureBox28 = value; }
        }

        [AccessedThroughProperty("PictureBox29")]
        private System.Windows.Forms.PictureBox _PictureBox29;
        internal virtual System.Windows.Forms.PictureBox PictureBox29
        {
            get { return _PictureBox29; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _PictureBox29 = value; }
        }

        [AccessedThroughProperty("PictureBox30")]
        private System.Windows.Forms.PictureBox _PictureBox30;
        internal virtual System.Windows.Forms.PictureBox PictureBox30
        {
            get { return _PictureBox30; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _PictureBox30 = value; }
        }

        [AccessedThroughProperty("PictureBox31")]
        private System.Windows.Forms.PictureBox _PictureBox31;
        internal virtual System.Windows.Forms.PictureBox PictureBox31
        {
            get { return _PictureBox31; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _PictureBox31 = value; }
        }
    }
}
