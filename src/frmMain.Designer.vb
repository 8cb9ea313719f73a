Namespace CCcam_SID_Assigner
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.folSelect = New System.Windows.Forms.FolderBrowserDialog
        Me.butSelect = New System.Windows.Forms.Button
        Me.txtFolder = New System.Windows.Forms.TextBox
        Me.txtOutput = New System.Windows.Forms.TextBox
        Me.txtBouquet = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSIDs = New System.Windows.Forms.Label
        Me.txtSIDs = New System.Windows.Forms.TextBox
        Me.comCardReader = New System.Windows.Forms.ComboBox
        Me.lblCardReader = New System.Windows.Forms.Label
        Me.lblAutoAssign = New System.Windows.Forms.Label
        Me.txtAutoAssign = New System.Windows.Forms.TextBox
        Me.butExit = New System.Windows.Forms.Button
        Me.butClipboard = New System.Windows.Forms.Button
        Me.comBouquets = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.comFileName = New System.Windows.Forms.ComboBox
        Me.lblChannel = New System.Windows.Forms.Label
        Me.txtChannel = New System.Windows.Forms.TextBox
        Me.groSIDs = New System.Windows.Forms.GroupBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.groSIDs.SuspendLayout()
        Me.SuspendLayout()
        '
        'butSelect
        '
        Me.butSelect.Enabled = False
        Me.butSelect.Location = New System.Drawing.Point(489, 14)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(90, 80)
        Me.butSelect.TabIndex = 2
        Me.butSelect.Text = "Select Folder"
        Me.butSelect.UseVisualStyleBackColor = True
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(15, 15)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.Size = New System.Drawing.Size(468, 20)
        Me.txtFolder.TabIndex = 100
        '
        'txtOutput
        '
        Me.txtOutput.Location = New System.Drawing.Point(6, 19)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOutput.Size = New System.Drawing.Size(551, 113)
        Me.txtOutput.TabIndex = 2
        '
        'txtBouquet
        '
        Me.txtBouquet.Location = New System.Drawing.Point(123, 138)
        Me.txtBouquet.Name = "txtBouquet"
        Me.txtBouquet.ReadOnly = True
        Me.txtBouquet.Size = New System.Drawing.Size(118, 20)
        Me.txtBouquet.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Processing Bouquet :-"
        '
        'lblSIDs
        '
        Me.lblSIDs.AutoSize = True
        Me.lblSIDs.Location = New System.Drawing.Point(345, 77)
        Me.lblSIDs.Name = "lblSIDs"
        Me.lblSIDs.Size = New System.Drawing.Size(80, 13)
        Me.lblSIDs.TabIndex = 5
        Me.lblSIDs.Text = "SIDs Inserted :-"
        '
        'txtSIDs
        '
        Me.txtSIDs.Location = New System.Drawing.Point(443, 74)
        Me.txtSIDs.Name = "txtSIDs"
        Me.txtSIDs.ReadOnly = True
        Me.txtSIDs.Size = New System.Drawing.Size(40, 20)
        Me.txtSIDs.TabIndex = 6
        Me.txtSIDs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'comCardReader
        '
        Me.comCardReader.FormattingEnabled = True
        Me.comCardReader.Items.AddRange(New Object() {"Single Reader Dreambox", "Top Slot Dreambox", "Bottom Slot Dreambox", "Dreambox & Smargo", "Linux & Smargo"})
        Me.comCardReader.Location = New System.Drawing.Point(98, 41)
        Me.comCardReader.Name = "comCardReader"
        Me.comCardReader.Size = New System.Drawing.Size(234, 21)
        Me.comCardReader.TabIndex = 1
        '
        'lblCardReader
        '
        Me.lblCardReader.AutoSize = True
        Me.lblCardReader.Location = New System.Drawing.Point(12, 45)
        Me.lblCardReader.Name = "lblCardReader"
        Me.lblCardReader.Size = New System.Drawing.Size(76, 13)
        Me.lblCardReader.TabIndex = 8
        Me.lblCardReader.Text = "Card Reader :-"
        '
        'lblAutoAssign
        '
        Me.lblAutoAssign.AutoSize = True
        Me.lblAutoAssign.Location = New System.Drawing.Point(374, 44)
        Me.lblAutoAssign.Name = "lblAutoAssign"
        Me.lblAutoAssign.Size = New System.Drawing.Size(63, 13)
        Me.lblAutoAssign.TabIndex = 9
        Me.lblAutoAssign.Text = "Auto Assign"
        '
        'txtAutoAssign
        '
        Me.txtAutoAssign.Location = New System.Drawing.Point(443, 42)
        Me.txtAutoAssign.Name = "txtAutoAssign"
        Me.txtAutoAssign.Size = New System.Drawing.Size(40, 20)
        Me.txtAutoAssign.TabIndex = 4
        Me.txtAutoAssign.Text = "0"
        Me.txtAutoAssign.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'butExit
        '
        Me.butExit.Location = New System.Drawing.Point(498, 282)
        Me.butExit.Name = "butExit"
        Me.butExit.Size = New System.Drawing.Size(82, 25)
        Me.butExit.TabIndex = 11
        Me.butExit.Text = "Exit"
        Me.butExit.UseVisualStyleBackColor = True
        '
        'butClipboard
        '
        Me.butClipboard.Enabled = False
        Me.butClipboard.Location = New System.Drawing.Point(378, 282)
        Me.butClipboard.Name = "butClipboard"
        Me.butClipboard.Size = New System.Drawing.Size(114, 25)
        Me.butClipboard.TabIndex = 12
        Me.butClipboard.Text = "Copy To Clipboard"
        Me.butClipboard.UseVisualStyleBackColor = True
        '
        'comBouquets
        '
        Me.comBouquets.Enabled = False
        Me.comBouquets.FormattingEnabled = True
        Me.comBouquets.Location = New System.Drawing.Point(98, 74)
        Me.comBouquets.Name = "comBouquets"
        Me.comBouquets.Size = New System.Drawing.Size(234, 21)
        Me.comBouquets.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Select Bouquet"
        '
        'comFileName
        '
        Me.comFileName.FormattingEnabled = True
        Me.comFileName.Location = New System.Drawing.Point(98, 329)
        Me.comFileName.Name = "comFileName"
        Me.comFileName.Size = New System.Drawing.Size(171, 21)
        Me.comFileName.TabIndex = 15
        '
        'lblChannel
        '
        Me.lblChannel.AutoSize = True
        Me.lblChannel.Location = New System.Drawing.Point(247, 141)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(110, 13)
        Me.lblChannel.TabIndex = 17
        Me.lblChannel.Text = "Processing Channel :-"
        '
        'txtChannel
        '
        Me.txtChannel.Location = New System.Drawing.Point(363, 138)
        Me.txtChannel.Name = "txtChannel"
        Me.txtChannel.ReadOnly = True
        Me.txtChannel.Size = New System.Drawing.Size(194, 20)
        Me.txtChannel.TabIndex = 16
        '
        'groSIDs
        '
        Me.groSIDs.Controls.Add(Me.txtOutput)
        Me.groSIDs.Controls.Add(Me.lblChannel)
        Me.groSIDs.Controls.Add(Me.txtChannel)
        Me.groSIDs.Controls.Add(Me.txtBouquet)
        Me.groSIDs.Controls.Add(Me.Label1)
        Me.groSIDs.Location = New System.Drawing.Point(15, 109)
        Me.groSIDs.Name = "groSIDs"
        Me.groSIDs.Size = New System.Drawing.Size(563, 167)
        Me.groSIDs.TabIndex = 18
        Me.groSIDs.TabStop = False
        Me.groSIDs.Text = "SID Assignment"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(12, 288)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(177, 13)
        Me.lblStatus.TabIndex = 101
        Me.lblStatus.Text = "Status :- Please Select Card Reader"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 317)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.comFileName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.comBouquets)
        Me.Controls.Add(Me.butClipboard)
        Me.Controls.Add(Me.butExit)
        Me.Controls.Add(Me.txtAutoAssign)
        Me.Controls.Add(Me.lblAutoAssign)
        Me.Controls.Add(Me.lblCardReader)
        Me.Controls.Add(Me.comCardReader)
        Me.Controls.Add(Me.txtSIDs)
        Me.Controls.Add(Me.lblSIDs)
        Me.Controls.Add(Me.txtFolder)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.groSIDs)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCcam SID Assigner by LORREMEX"
        Me.groSIDs.ResumeLayout(False)
        Me.groSIDs.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents folSelect As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents butSelect As System.Windows.Forms.Button
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents txtBouquet As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSIDs As System.Windows.Forms.Label
    Friend WithEvents txtSIDs As System.Windows.Forms.TextBox
    Friend WithEvents comCardReader As System.Windows.Forms.ComboBox
    Friend WithEvents lblCardReader As System.Windows.Forms.Label
    Friend WithEvents lblAutoAssign As System.Windows.Forms.Label
    Friend WithEvents txtAutoAssign As System.Windows.Forms.TextBox
    Friend WithEvents butExit As System.Windows.Forms.Button
    Friend WithEvents butClipboard As System.Windows.Forms.Button
    Friend WithEvents comBouquets As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comFileName As System.Windows.Forms.ComboBox
    Friend WithEvents lblChannel As System.Windows.Forms.Label
    Friend WithEvents txtChannel As System.Windows.Forms.TextBox
    Friend WithEvents groSIDs As System.Windows.Forms.GroupBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label

End Class
End Namespace
