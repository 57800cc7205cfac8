' The jobs of setupTBDP through its own Form1; all in one class, as they change the current directory one after the other.
Public Class Form1Tests

    <Fact>
    Public Sub StartOpensForm1WithItsResources()
        ' The generated application class isn't public, so it is created through reflection with
        ' nonpublic constructors allowed; invoking OnCreateMainForm then builds Form1 as a real
        ' start would, without a message loop.
        Dim app As ApplicationServices.WindowsFormsApplicationBase = Activator.CreateInstance(GetType(setupTBDP.Form1).Assembly.GetType("setupTBDP.My.MyApplication"), True)
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app, Nothing)
        Dim form As setupTBDP.Form1 = app.ApplicationContext.MainForm
        Assert.NotNull(form.Icon)
        Assert.NotNull(CType(form.Controls("PictureBox1"), PictureBox).Image)
        Assert.Contains("Framework 4 installiert", form.Controls("Label1").Text)
    End Sub

    <Fact>
    Public Sub DirListBoxListsAndOpensFolders()
        ' The folder must be current before Form1 is built, as DirListBox fills itself from the
        ' current directory in its constructor.
        Dim folder As String = NewCurrentDirectory()
        Directory.CreateDirectory(Path.Combine(folder, "Microsoft.NET", "v4.0"))
        Directory.CreateDirectory(Path.Combine(folder, "Other"))
        Using form As New setupTBDP.Form1()
            form.Show()
            Dim list As ListBox = form.Controls("DirListBox1")
            ' DirListBox lists the path chain, then ordinally sorted subdirectories, so the last
            ' three entries are the folder and its two children.
            Assert.Equal({Path.GetFileName(folder), "Microsoft.NET", "Other"}, Last(list, 3))
            list.SelectedIndex = -1
            ' With nothing selected, the double-click must leave the list as it was.
            DoubleClick(list)
            Assert.Equal({Path.GetFileName(folder), "Microsoft.NET", "Other"}, Last(list, 3))
            ' Count - 2 selects Microsoft.NET; refilling from it puts the folder above it and v4.0
            ' below as its only child.
            list.SelectedIndex = list.Items.Count - 2
            DoubleClick(list)
            Assert.Equal({Path.GetFileName(folder), "Microsoft.NET", "v4.0"}, Last(list, 3))
        End Using
    End Sub

    <Fact>
    Public Sub ButtonStartsSetupDatingOrThrowsWithoutIt()
        Using form As New setupTBDP.Form1()
            form.Show()
            Dim button As Button = form.Controls("Button1")
            NewCurrentDirectory()
            ' The fresh current directory holds no SetupDating.exe yet, so the click is expected
            ' to throw.
            Assert.Throws(Of FileNotFoundException)(Sub() button.PerformClick())
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SetupDating.exe"), "SetupDating.exe")
            button.PerformClick()
            ' The log appears only once SetupDating has run, so this waits up to 100 × 100 ms,
            ' about ten seconds.
            For i As Integer = 1 To 100
                If File.Exists("SetupDating.log") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.True(File.Exists("SetupDating.log"))
        End Using
    End Sub

    Private Shared Function NewCurrentDirectory() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Return folder
    End Function

    Private Shared Sub DoubleClick(ByVal list As ListBox)
        ' OnDoubleClick is protected; invoking it through Control still runs DirListBox's
        ' override.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    Private Shared Function Last(ByVal list As ListBox, ByVal count As Integer) As String()
        ' Trim strips the depth indentation; the list must hold at least count items.
        Return list.Items.Cast(Of String)().Skip(list.Items.Count - count).Select(Function(item) item.Trim()).ToArray()
    End Function

End Class
