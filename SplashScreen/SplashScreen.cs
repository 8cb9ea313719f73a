using System;
using System.ComponentModel;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace CCcam_SID_Assigner
{
    public sealed partial class SplashScreen : Form
    {
        #region Constructor

        [DebuggerNonUserCode()]
        public SplashScreen()
        {
            // Subscribing before the controls exist works because Load is raised only when the
            // form is first shown, after InitializeComponent has created the labels.
            Load += SplashScreen_Load;
            InitializeComponent();
        }

        #endregion Constructor

        #region Methods

        private void SplashScreen_Load(object sender, EventArgs e)
        {
            // Set up the dialog text at runtime according to the application's assembly information.  

            // Application title.
            if (!string.IsNullOrEmpty(My.MyProject.Application.Info.Title))
                ApplicationTitle.Text = My.MyProject.Application.Info.Title;
            else
            {
                // If the application title is missing, use the application name, without the extension.
                ApplicationTitle.Text = Path.GetFileNameWithoutExtension(My.MyProject.Application.Info.AssemblyName);
            }

            // Simple text.
            Version.Text = "Version:- " + Strings.Mid(Application.ProductVersion, 1, 5);

            // Copyright info.
            Copyright.Text = My.MyProject.Application.Info.Copyright;
        }

        #endregion Methods

        #region Components

        // NOTE: The following procedure is required by the Visual Basic .NET Windows Form Designer
        // It can be modified using the Visual Basic .NET Windows Form Designer.
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new ComponentResourceManager(typeof(SplashScreen));
            Version = new Label();
            Copyright = new Label();
            ApplicationTitle = new Label();
            picLogo = new PictureBox();
            PictureBox1 = new PictureBox();
            lblGreetz = new Label();
            Label1 = new Label();
            Label2 = new Label();
            ((System.ComponentModel.ISupportInitialize)picLogo).BeginInit();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).BeginInit();
            SuspendLayout();
            // 
            // Version
            // 
            Version.Anchor = AnchorStyles.None;
            Version.BackColor = System.Drawing.Color.Transparent;
            Version.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)0));
            Version.Location = new System.Drawing.Point(175, 97);
            Version.Name = "Version";
            Version.Size = new System.Drawing.Size(241, 20);
            Version.TabIndex = 1;
            Version.Text = "Version {0}.{1:00}";
            // 
            // Copyright
            // 
            Copyright.Anchor = AnchorStyles.None;
            Copyright.BackColor = System.Drawing.Color.Transparent;
            Copyright.Font = new System.Drawing.Font("Microsoft Sans Serif", 9.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)0));
            Copyright.Location = new System.Drawing.Point(175, 128);
            Copyright.Name = "Copyright";
            Copyright.Size = new System.Drawing.Size(241, 40);
            Copyright.TabIndex = 2;
            Copyright.Text = "Copyright";
            // 
            // ApplicationTitle
            // 
            ApplicationTitle.AutoSize = true;
            ApplicationTitle.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)0));
            ApplicationTitle.Location = new System.Drawing.Point(173, 52);
            ApplicationTitle.Name = "ApplicationTitle";
            ApplicationTitle.Size = new System.Drawing.Size(83, 25);
            ApplicationTitle.TabIndex = 3;
            ApplicationTitle.Text = "Label1";
            // 
            // picLogo
            // 
            picLogo.Image = (System.Drawing.Image)resources.GetObject("picLogo.Image");
            picLogo.Location = new System.Drawing.Point(12, 12);
            picLogo.Name = "picLogo";
            picLogo.Size = new System.Drawing.Size(137, 93);
            picLogo.TabIndex = 4;
            picLogo.TabStop = false;
            // 
            // PictureBox1
            // 
            PictureBox1.Image = (System.Drawing.Image)resources.GetObject("PictureBox1.Image");
            PictureBox1.Location = new System.Drawing.Point(212, 186);
            PictureBox1.Name = "PictureBox1";
            PictureBox1.Size = new System.Drawing.Size(284, 117);
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage;
            PictureBox1.TabIndex = 5;
            PictureBox1.TabStop = false;
            // 
            // lblGreetz
            // 
            lblGreetz.AutoSize = true;
            lblGreetz.Location = new System.Drawing.Point(30, 186);
            lblGreetz.Name = "lblGreetz";
            lblGreetz.Size = new System.Drawing.Size(110, 13);
            lblGreetz.TabIndex = 6;
            lblGreetz.Text = "Greetz Flying Out To:-";
            // 
            // Label1
            // 
            Label1.AutoSize = true;
            Label1.Location = new System.Drawing.Point(30, 211);
            Label1.Name = "Label1";
            Label1.Size = new System.Drawing.Size(74, 13);
            Label1.TabIndex = 7;
            Label1.Text = "Crew Larkvale...";
            // 
            // Label2
            // 
            Label2.AutoSize = true;
            Label2.Location = new System.Drawing.Point(30, 233);
            Label2.Name = "Label2";
            Label2.Size = new System.Drawing.Size(125, 13);
            Label2.TabIndex = 8;
            Label2.Text = "All The Guys At Satellites";
            // 
            // SplashScreen
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6.0f, 13.0f);
            AutoScaleMode = AutoScaleMode.Font;
            BackColor = System.Drawing.Color.White;
            ClientSize = new System.Drawing.Size(496, 303);
            ControlBox = false;
            Controls.Add(Label2);
            Controls.Add(Label1);
            Controls.Add(lblGreetz);
            Controls.Add(PictureBox1);
            Controls.Add(picLogo);
            Controls.Add(ApplicationTitle);
            Controls.Add(Copyright);
            Controls.Add(Version);
            FormBorderStyle = FormBorderStyle.FixedSingle;
            MaximizeBox = false;
            MinimizeBox = false;
            Name = "SplashScreen";
            ShowInTaskbar = false;
            StartPosition = FormStartPosition.CenterScreen;
            ((System.ComponentModel.ISupportInitialize)picLogo).EndInit();
            ((System.ComponentModel.ISupportInitialize)PictureBox1).EndInit();
            ResumeLayout(false);
            PerformLayout();
        }

        #endregion Components
    }
}
