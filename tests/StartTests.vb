<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub TheProgramShowsTheSplashScreenThenTheMainFormAndEndsWithIt()
        Dim splash As Dictionary(Of String, String) = Nothing
        Dim title As String = Nothing
        ' The application framework runs with no arguments; closing the main form ends Run, which
        ' lets the asserts execute.
        Answering(Sub() Call New My.MyApplication().Run(New String() {}),
                  Sub(shown)
                      ' A picture box is recorded as whether it has an image, any other control as
                      ' its text.
                      If TypeOf shown Is SplashScreen Then splash = shown.Controls.Cast(Of Control).ToDictionary(
                          Function(c) c.Name, Function(c) If(TypeOf c Is PictureBox, CStr(DirectCast(c, PictureBox).Image IsNot Nothing), c.Text))
                      If TypeOf shown Is frmMain Then title = shown.Text : shown.Close()
                  End Sub)

        ' Mid keeps the first five characters of the version, such as 1.2.3 from 1.2.3.4.
        Dim version = Mid(Application.ProductVersion, 1, 5)
        Assert.Equal("True", splash("picLogo"))
        Assert.Equal("True", splash("PictureBox1"))
        ' Only the designer's placeholder text is ruled out.
        Assert.NotEqual("Label1", splash("ApplicationTitle"))
        Assert.Equal("Version:- " & version, splash("Version"))
        Assert.NotEqual("Copyright", splash("Copyright"))
        Assert.Equal("CCcam SID Assigner by LORREMEX v" & version, title)
    End Sub

End Class
