Option Explicit On

Namespace CCcam_SID_Assigner
''' <summary>
''' Main form. It finds the bouquets in a folder, collects the SIDs of one bouquet and builds a
''' SMARTCARD SID ASSIGN line for the chosen reader.
''' </summary>
Public Class frmMain

    Public Folder As String

    Private Sub butSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelect.Click

        Dim Fexist As Boolean

        ' Only the text is checked here. ProcessBouquet chooses the device by SelectedIndex, so
        ' typed text adds no prefix.
        If comCardReader.Text = "" Then
            MessageBox.Show("Please select your card reader", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            comCardReader.Focus()
            Return
        End If

        'Clear components
        txtOutput.Text = ""

        'Show Folder Browser Dialog
        folSelect.Description = "Please Select Your Bouquets Folder"
        folSelect.ShowNewFolderButton = False
        If (folSelect.ShowDialog() = DialogResult.Cancel) Then Exit Sub

        'Load Folder into Folder
        Folder = folSelect.SelectedPath

        'Folder selected. Save into txtFolder
        txtFolder.Text = Folder

        'Clear Contents of combo boxes
        comBouquets.Items.Clear()
        comFileName.Items.Clear()

        'Check folder contains bouquets file
        Fexist = My.Computer.FileSystem.FileExists(Folder & "\bouquets.tv")

        If Fexist = False Then
            MessageBox.Show("The required file, 'bouquets.tv' is not present in this folder" & vbCrLf & _
            vbCrLf & _
            "Please select the folder you would normally open in DreamboxEdit", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            comBouquets.Text = ""
            comBouquets.Enabled = False
            Exit Sub
        Else
            lblStatus.Text = "Status:- Found a valid bouquets.tv file in this folder"
            ' Repaint now so the status shows during the blocking two-second sleep on the UI
            ' thread.
            Me.Refresh()
            System.Threading.Thread.Sleep(2000)

            'Pass focus to comBouquets
            comBouquets.Focus()

            Call ReadFile()
        End If


    End Sub

    ''' <summary>
    ''' Fills comFileName with each userbouquet file name and comBouquets with its #NAME title, in
    ''' the same order.
    ''' </summary>
    Private Sub ReadFile()

        Dim line As String
        Dim bouquet As String
        Dim BCount As Integer = 0
        Dim q, em As Integer

        Dim file As New System.IO.StreamReader(Folder & "\bouquets.tv")

        While file.Peek <> -1

            line = file.ReadLine

            'We want to look for Userbouquet !

            q = InStr(line, "userbouquet")
            If q > 0 Then

                'We should have found a userbouquet.

                line = Mid(line, q)

                ' em is where ".tv" starts, so keeping em + 2 characters ends on "v". For
                ' "userbouquet.favourites.tv", em is 23 and the name keeps 25 characters.
                em = InStr(line, ".tv")

                If q > 0 Then

                    'We should be left with just the bouquet filename !

                    bouquet = Mid(line, 1, em + 2)

                    'Do Something with userbouquet
                    comFileName.Items.Add(bouquet)

                    'Now we want to read in the bouquet name within this userbouquet file !

                    Dim F As New System.IO.StreamReader(Folder & "\" & bouquet)

                    ' Only the first line of each bouquet file is searched for #NAME.
                    line = F.ReadLine
                    F.Close()

                    'We need to find #NAME !

                    q = InStr(line, "#NAME ")

                    If q > 0 Then

                        'We want the Title of the bouquet
                        comBouquets.Items.Add(Mid(line, q + 6))
                        BCount = BCount + 1

                    Else

                        'No #NAME, so list the file name to keep both lists in step
                        comBouquets.Items.Add(bouquet)
                        BCount = BCount + 1

                    End If

                End If

            Else

                GoTo nextline

            End If

nextline:

        End While

        file.Close()

        comBouquets.Enabled = True
        lblStatus.Text = "Status:- " & BCount & " bouquets added to list"

        If BCount = 0 Then
            MessageBox.Show("Error. No bouquets where added. Please report this error to LORREMEX" & vbCrLf & vbCrLf & _
            "If possible please attach your 'bouquets.tv' file from the folder you selected.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Reads the selected bouquet file, adds each new SID once to txtOutput, then wraps the list in
    ''' the reader's assign line.
    ''' </summary>
    Private Sub ProcessBouquet()

        Dim SID As String
        Dim Cnt As Integer = 0
        Dim SIDcount As Integer = 0
        Dim q As Integer
        Dim DupCount As Integer = 0
        Dim LastSID As String = Nothing
        Dim Bouquet As String
        ' Filled from txtAutoAssign by Val, so an empty or non-numeric entry there gives 0.
        Dim AA As Integer
        Dim SAssign As String
        Dim OutputLength As Integer

        'Process Bouquet
        Bouquet = txtBouquet.Text
        lblStatus.Text = "Status:- Processing bouquet, " & Bouquet & " ..."

        'load bouquet to F
        Dim F As New System.IO.StreamReader(Folder & "\" & Bouquet)

        While F.Peek <> -1

            'read line in
            SID = F.ReadLine

            'Checking for #DESCRIPTION line
            q = InStr(SID, "DESCRIPTION ")
            If q > 0 Then
                SID = Mid(SID, q + 11)
                'Channel Name.
                txtChannel.Text = SID
            End If

            'Checking for #SERVICE line
            q = InStr(SID, "#SERVICE 1:0:1:")
            If q > 0 Then
                'set SID to line without extra channel info !
                SID = Mid(SID, q + 15)
            Else
                ' This prefix is 16 characters long, hence the q + 16 below.
                q = InStr(SID, "#SERVICE 1:0:86:")
                If q > 0 Then
                    'set SID to line without extra channel info !
                    SID = Mid(SID, q + 16)
                Else
                    'not a SID so GOTO nextSID (end of while loop)
                    GoTo nextSID
                End If
            End If

            ' Keep only the text before the first colon, so "2A3:7D0:..." becomes "2A3". Cnt
            ' counts only lines that had a colon.
            q = InStr(SID, ":")
            If q > 0 Then
                SID = Mid(SID, 1, q - 1)
                Cnt = Cnt + 1
            End If
            'SID should now be just SID

            'We need to check if SID is already in output list.
            LastSID = SID
            ' The output holds each SID upper-cased with a comma after it, so the whole SID is searched
            ' between commas. With output "0A1B,0C2D," and SID "0c2d", q is 6, so the SID counts as a
            ' duplicate; SID "A1B" is not found.
            q = InStr("," & txtOutput.Text, "," & LastSID.ToUpper & ",")

            'If q is greater than 0 then sid already in output.
            If q > 0 Then
                DupCount = DupCount + 1
            Else
                'New SID. Add to list and update counters.
                txtOutput.Text = txtOutput.Text & SID.ToUpper & ","
                ' Repaint after each SID, because this loop never yields to the message loop.
                Me.Refresh()
                SIDcount = SIDcount + 1

                'Increment Total SID counter
                txtSIDs.Text = SIDcount
            End If

nextSID:

        End While

        'Close File
        F.Close()

        'set auto assign start point
        AA = Val(txtAutoAssign.Text)

        'add SmartCard text to cfg file
        If comCardReader.SelectedIndex = 0 Then
            SAssign = "SMARTCARD SID ASSIGN : /dev/sci0 " & AA & " { "
            txtOutput.Text = SAssign & txtOutput.Text
        End If

        If comCardReader.SelectedIndex = 1 Then
            SAssign = "SMARTCARD SID ASSIGN : /dev/sci1 " & AA & " { "
            txtOutput.Text = SAssign & txtOutput.Text
        End If

        If comCardReader.SelectedIndex = 2 Then
            SAssign = "SMARTCARD SID ASSIGN : /dev/sci0 " & AA & " { "
            txtOutput.Text = SAssign & txtOutput.Text
        End If


        If comCardReader.SelectedIndex = 3 Then
            SAssign = "SMARTCARD SID ASSIGN : /dev/usb/tts/0 " & AA & " { "
            txtOutput.Text = SAssign & txtOutput.Text
        End If

        If comCardReader.SelectedIndex = 4 Then
            SAssign = "SMARTCARD SID ASSIGN : /dev/ttyUSB0 " & AA & " { "
            txtOutput.Text = SAssign & txtOutput.Text
        End If

        'Remove last , from list.
        OutputLength = Len(txtOutput.Text)

        ' This drops the trailing comma. If no SID was added, it drops the space after "{"
        ' instead.
        txtOutput.Text = Mid(txtOutput.Text, 1, OutputLength - 1)

        'Close off output file + cftext
        txtOutput.Text = txtOutput.Text & " }"

        'Activate Clipboard Button
        butClipboard.Enabled = True

        MessageBox.Show(Cnt & " SIDs Processed." & vbCrLf & _
        vbCrLf & DupCount & " Duplicate SIDs removed", "SID Assignment Complete", MessageBoxButtons.OK, MessageBoxIcon.Information)
        butClipboard.Focus()
        txtChannel.Text = "Finished"
        lblStatus.Text = "Status:- Processing complete"

    End Sub

    Private Sub butExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExit.Click
        Application.Exit()
    End Sub

    Private Sub butClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClipboard.Click
        'Copy to Clipboard
        Clipboard.SetText(txtOutput.Text)
        MessageBox.Show("Copied To Clipboard." & vbCrLf & vbCrLf & "You can now paste into your CCcam.cfg", "CCcam SID Assigner", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub comBouquets_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comBouquets.SelectedIndexChanged
        ' Both lists hold matching items at the same index. A bouquet file with no #NAME on its
        ' first line is listed by its file name.
        comFileName.SelectedIndex = comBouquets.SelectedIndex
        txtBouquet.Text = comFileName.Text

        'clear output window
        txtOutput.Text = ""

        'Process bouquet
        Call ProcessBouquet()
    End Sub

    Private Sub comCardReader_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comCardReader.SelectedIndexChanged

        lblStatus.Text = "Status:- Card Reader Selected."
        'Enable Select Folder Button
        butSelect.Enabled = True

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & " v" & Mid(Application.ProductVersion, 1, 5)
    End Sub
End Class
End Namespace
