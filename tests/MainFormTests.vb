''' <summary>
''' Drives frmMain through its buttons and combo boxes, checking labels, lists, the built assign
''' line and the text of each dialog the form shows. Each fact builds a fresh form with a card
''' reader already chosen and writes bouquet files into a new temporary folder. The facts then
''' follow the order the form needs: card reader, then folder, then bouquet, then clipboard. Clicks
''' that open dialogs run inside Answering, which closes each dialog and returns its caption and
''' message for the asserts.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' bouquets.tv names movies before sport, and the bouquet lists keep that order, so index 1 of
    ''' comBouquets is Sport.
    ''' </summary>
    Const BouquetsTv = "#NAME User - bouquets (TV)
#SERVICE 1:7:1:0:0:0:0:0:0:0:FROM BOUQUET ""userbouquet.movies.tv"" ORDER BY bouquet
#SERVICE 1:7:1:0:0:0:0:0:0:0:FROM BOUQUET ""userbouquet.sport.tv"" ORDER BY bouquet
"
    ' SIDs 2A3, 1B4, 2A3, c8f (a 1:0:86: service), c8f, B4: four new, B4 a part of 1B4, and two repeats,
    ' the first SID and a lowercase one.
    Const Sport = "#NAME Sport
#SERVICE 1:0:1:2A3:7D0:2:11A0000:0:0:0:
#DESCRIPTION Sport One
#SERVICE 1:0:1:1B4:7D0:2:11A0000:0:0:0:
#SERVICE 1:0:1:2A3:7D0:2:11A0000:0:0:0:
#SERVICE 1:0:86:c8f:7D0:2:11A0000:0:0:0:
#SERVICE 1:0:1:c8f:7D0:2:11A0000:0:0:0:
#SERVICE 1:0:1:B4:7D0:2:11A0000:0:0:0:
"

    ''' <summary>
    ''' Arguments come in pairs: a file name, then its text; an odd count makes namesAndTexts(i + 1)
    ''' run past the end.
    ''' </summary>
    Private Shared Function NewFolder(ParamArray namesAndTexts() As String) As String
        ' A random name gives each call its own folder, so facts never see each other's files.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        For i = 0 To namesAndTexts.Length - 1 Step 2
            File.WriteAllText(Path.Combine(folder, namesAndTexts(i)), namesAndTexts(i + 1))
        Next
        Return folder
    End Function

    Private Shared Function BouquetsFolder() As String
        ' The movies bouquet has no #NAME line and one SID, 3C5.
        Return NewFolder("bouquets.tv", BouquetsTv, "userbouquet.sport.tv", Sport, "userbouquet.movies.tv", "#SERVICE 1:0:1:3C5:7D0:2:11A0000:0:0:0:")
    End Function

    ''' <summary>
    ''' Choosing a card reader is what enables butSelect; index 1 yields /dev/sci1 and index 4
    ''' /dev/ttyUSB0 in the assign line.
    ''' </summary>
    Private Shared Function NewForm(Optional cardReader As Integer = 1) As frmMain
        Dim form As New frmMain()
        form.Show()
        form.comCardReader.SelectedIndex = cardReader
        Return form
    End Function

    Private Shared Function SelectFolder(form As frmMain, folder As String, Optional result As DialogResult = DialogResult.OK) As List(Of String)
        form.folSelect.SelectedPath = folder
        Return Answering(Sub() form.butSelect.PerformClick(), result)
    End Function

    Private Shared Function PickSport(form As frmMain) As List(Of String)
        ' The dialogs from selecting the folder are dropped; only those from picking the bouquet
        ' are returned.
        SelectFolder(form, BouquetsFolder())
        Return Answering(Sub() form.comBouquets.SelectedIndex = 1)
    End Function

    <Fact>
    Public Sub ChoosingACardReaderEnablesSelectFolder()
        Using form = NewForm()
            Assert.Equal("Status:- Card Reader Selected.", form.lblStatus.Text)
            Assert.True(form.butSelect.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingAFolderListsItsBouquets()
        Using form = NewForm()
            Dim folder = BouquetsFolder()
            ' Exactly one dialog, the one opened by butSelect, so no error box was shown.
            Assert.Single(SelectFolder(form, folder))
            Assert.Equal(folder, form.txtFolder.Text)
            ' A bouquet file with no #NAME line is listed by its file name.
            Assert.Equal({"userbouquet.movies.tv", "Sport"}, form.comBouquets.Items.Cast(Of String))
            Assert.Equal({"userbouquet.movies.tv", "userbouquet.sport.tv"}, form.comFileName.Items.Cast(Of String))
            Assert.True(form.comBouquets.Enabled)
            Assert.Equal("Status:- 2 bouquets added to list", form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SelectingAFolderStopsAtEachError()
        Using form = NewForm()
            Dim noBouquetsTv = NewFolder("userbouquet.sport.tv", Sport)
            ' Cancelling that first dialog ends the click with no error and leaves txtFolder
            ' empty.
            Assert.Single(SelectFolder(form, noBouquetsTv, DialogResult.Cancel))
            Assert.Equal("", form.txtFolder.Text)

            ' Entry 0 is the folder dialog, answered OK; entry 1 is the error that follows it.
            Assert.StartsWith("Error: The required file, 'bouquets.tv' is not present in this folder", SelectFolder(form, noBouquetsTv)(1))
            Assert.False(form.comBouquets.Enabled)

            Dim noBouquets = NewFolder("bouquets.tv", "#NAME User - bouquets (TV)")
            ' bouquets.tv has a #NAME line but no #SERVICE lines, so nothing is listed.
            Assert.StartsWith("Error: Error. No bouquets where added.", SelectFolder(form, noBouquets)(1))
            Assert.Empty(form.comBouquets.Items)

            form.comCardReader.Text = ""
            ' With no card reader, the check fails before any folder dialog opens, and txtFolder
            ' keeps the last folder.
            Assert.Equal({"Error: Please select your card reader"}, SelectFolder(form, noBouquetsTv))
            Assert.Equal(noBouquets, form.txtFolder.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickingABouquetBuildsTheAssignLineWithEachSIDOnce()
        Using form = NewForm()
            ' An empty field gives 0 as the number after the device in the assign line.
            form.txtAutoAssign.Text = ""
            Dim dialogs = PickSport(form)

            ' The six services give 2A3, 1B4, 2A3, c8f, c8f, B4; uppercasing and keeping first
            ' occurrences leaves 2A3, 1B4, C8F, B4. The 1:0:86: row counts too, and B4 survives
            ' beside 1B4.
            Assert.Equal("SMARTCARD SID ASSIGN : /dev/sci1 0 { 2A3,1B4,C8F,B4 }", form.txtOutput.Text)
            Assert.Equal({"SID Assignment Complete: 6 SIDs Processed." & vbCrLf & vbCrLf & "2 Duplicate SIDs removed"}, dialogs)
            Assert.Equal("4", form.txtSIDs.Text)
            Assert.True(form.butClipboard.Enabled)
            Assert.Equal("Finished", form.txtChannel.Text)
            Assert.Equal("Status:- Processing complete", form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CopyToClipboardPutsTheLineOnTheClipboard()
        Using form = NewForm(4)
            ' 5 takes the place of the 0 in the assign line.
            form.txtAutoAssign.Text = "5"
            PickSport(form)
            Dim dialogs = Answering(Sub() form.butClipboard.PerformClick())

            Assert.Equal("SMARTCARD SID ASSIGN : /dev/ttyUSB0 5 { 2A3,1B4,C8F,B4 }", Clipboard.GetText())
            Assert.Equal({"CCcam SID Assigner: Copied To Clipboard." & vbCrLf & vbCrLf & "You can now paste into your CCcam.cfg"}, dialogs)
        End Using
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Using form As New frmMain()
            ' The click has to wait for Shown, because Application.Run returns only after the form
            ' closes.
            AddHandler form.Shown, Sub() form.butExit.PerformClick()
            Application.Run(form)
            Assert.True(form.IsDisposed)
        End Using
    End Sub

End Class
