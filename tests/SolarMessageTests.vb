' Runs the program as it starts: the assembly's entry point (the My template's Sub Main) on an STA thread.
Public Class SolarMessageTests

    ' Starts the program in dir, reads what IHMSolar shows, clicks its button and checks that the run ends.
    Private Shared Function RunAndClose(dir As String) As String()
        ' The program reads its files from the process's current directory, so the test points it
        ' at dir, and the Finally block restores the old value for later tests.
        Dim oldDir = Environment.CurrentDirectory
        Environment.CurrentDirectory = dir
        Try
            Dim entry = GetType(SolarMessage.IHMSolar).Assembly.EntryPoint
            ' Sub Main takes one String() parameter, so Invoke gets an object array holding a
            ' single empty argument array.
            Dim program As New Thread(Sub() entry.Invoke(Nothing, New Object() {New String() {}}))
            ' WinForms needs a single-threaded apartment, and it must be set before Start.
            program.SetApartmentState(ApartmentState.STA)
            program.Start()
            Dim form As Form = Nothing
            ' Polls at most 300 times, 100 ms apart (about 30 seconds), until the form has a
            ' handle, is visible and belongs to another thread.
            For i = 1 To 300
                form = Application.OpenForms.OfType(Of SolarMessage.IHMSolar)().FirstOrDefault()
                If form IsNot Nothing AndAlso form.IsHandleCreated AndAlso form.Visible AndAlso form.InvokeRequired Then Exit For
                Thread.Sleep(100)
            Next
            Assert.NotNull(form)
            ' Runs on the form's thread, returning the text box lines followed by the button text;
            ' Single throws unless exactly one of each exists.
            Dim shown As String() = CType(form.Invoke(Function() form.Controls.OfType(Of RichTextBox)().Single().Lines.
                Concat({form.Controls.OfType(Of Button)().Single().Text}).ToArray()), String())
            form.Invoke(Sub() form.Controls.OfType(Of Button)().Single().PerformClick())
            Assert.True(program.Join(10000), "the program did not end after Close")
            Return shown
        Finally
            Environment.CurrentDirectory = oldDir
        End Try
    End Function

    Private Shared Function NewDir() As String
        ' A random temp folder gives each test an empty directory.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    <Fact>
    Public Sub StartShowsBuiltInTextsAndCloseEndsTheProgram()
        Assert.Equal({"A new icon has been installed on your desktop.",
                      "This icon will allow you to make an appointment for an IXDALIN technician to call you back when you are available.",
                      "By clicking on this icon, you will be connected to the IXDALIN SOLAR™ request site.",
                      "Please follow the onsite instructions.",
                      "", "Close"}, RunAndClose(NewDir()))
    End Sub

    <Fact>
    Public Sub SolarTxtReplacesTheTextsAndTheCaption()
        Dim dir = NewDir()
        ' The NumText values are shuffled, yet the expected result is in numeric order, with 005
        ' becoming the button caption.
        File.WriteAllText(Path.Combine(dir, "SolarTxt.xml"),
            "<Messages><Msg NumText='003' Value='Third'/><Msg NumText='001' Value='First'/><Msg NumText='002' Value='Second'/>" &
            "<Msg NumText='004' Value='Fourth'/><Msg NumText='005' Value='Quit'/></Messages>")
        Assert.Equal({"First", "Second", "Third", "Fourth", "", "Quit"}, RunAndClose(dir))
    End Sub

End Class
