using System.Diagnostics;
using System.Windows.Forms;

namespace CCcam_SID_Assigner
{
    public partial class SplashScreen : Form
    {
        #region Constructor

        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        #endregion Constructor

        #region Components

        private System.ComponentModel.IContainer components;

        #endregion Components

        #region Others

        private Label _Version;

        internal Label Version
        {
            get
            {
                return _Version;
            }

            set
            {
                _Version = value;
            }
        }

        private Label _Copyright;

        internal Label Copyright
        {
            get
            {
                return _Copyright;
            }

            set
            {
                _Copyright = value;
            }
        }

        private Label _ApplicationTitle;

        internal Label ApplicationTitle
        {
            get
            {
                return _ApplicationTitle;
            }

            set
            {
                _ApplicationTitle = value;
            }
        }

        private PictureBox _picLogo;

        internal PictureBox picLogo
        {
            get
            {
                return _picLogo;
            }

            set
            {
                _picLogo = value;
            }
        }

        private PictureBox _PictureBox1;

        internal PictureBox PictureBox1
        {
            get
            {
                return _PictureBox1;
            }

            set
            {
                _PictureBox1 = value;
            }
        }

        private Label _lblGreetz;

        internal Label lblGreetz
        {
            get
            {
                return _lblGreetz;
            }

            set
            {
                _lblGreetz = value;
            }
        }

        private Label _Label1;

        internal Label Label1
        {
            get
            {
                return _Label1;
            }

            set
            {
                _Label1 = value;
            }
        }

        private Label _Label2;

        internal Label Label2
        {
            get
            {
                return _Label2;
            }

            set
            {
                _Label2 = value;
            }
        }

        #endregion Others
    }
}
