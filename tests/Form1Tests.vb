' The jobs of Form1 as the program creates and shows it, with the settings file in a temporary
' folder (Mono takes ApplicationData from XDG_CONFIG_HOME).
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path, so a settings file written by one
    ''' test never reaches another.
    ''' </summary>
    Private ReadOnly appData As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts with an empty folder, and
    ''' the settings file the tests check lands under it.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(appData)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", appData)
    End Sub

    ''' <summary>
    ''' The recursive delete also removes the style files and links that a test created there.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(appData, True)
    End Sub

    ''' <summary>
    ''' Reads a private instance field of Form1 by reflection; a wrong name makes GetField return
    ''' Nothing, and the call then throws.
    ''' </summary>
    Private Shared Function Member(ByVal form As Object, ByVal name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    ''' <summary>
    ''' DoEvents lets the messages queued by Show be handled before the test reads the form's size
    ''' or fields.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Clicks a Help item and returns the box that it shows modally, once closed.
    Private Shared Function BoxOf(ByVal item As ToolStripMenuItem) As Form
        ' A Windows Forms timer ticks on the UI thread inside the modal loop that PerformClick
        ' enters, so it can close the box and let PerformClick return.
        Dim box As Form = Nothing
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    closer.Stop()
                                    ' The box is taken as the last entry of OpenForms, the form
                                    ' opened most recently.
                                    box = Application.OpenForms(Application.OpenForms.Count - 1)
                                    box.Close()
                                End Sub
        ' The timer must start before the click, because PerformClick does not return while the
        ' box is open.
        closer.Start()
        item.PerformClick()
        Return box
    End Function

    <Fact>
    Public Sub ViewLevelGrowsWindowIsSavedAndRestored()
        Dim form As Form1 = Shown()
        Dim normalWidth As Integer = form.ClientSize.Width
        ' Larger must raise f above 1 and widen the client area by the same factor: a width of 400
        ' at f = 1.25 must land between 499 and 501.
        form.LargerToolStripMenuItem.PerformClick()
        Dim f As Single = CSng(Member(form, "f"))
        Assert.True(f > 1)
        Assert.InRange(form.ClientSize.Width, normalWidth * f - 1, normalWidth * f + 1)
        Assert.Equal("2", File.ReadAllText(Path.Combine(appData, "selverix", "StyleFormatFinderUI.ini")))
        Dim xlWidth As Integer = form.ClientSize.Width
        form.Dispose()

        ' A new form must read the saved level back, so f matches to four decimals and the width
        ' matches the enlarged one within a pixel.
        Dim again As Form1 = Shown()
        Assert.Equal(f, CSng(Member(again, "f")), 4)
        Assert.InRange(again.ClientSize.Width, xlWidth - 1, xlWidth + 1)
        again.Dispose()
    End Sub

    <Fact>
    Public Sub OldSettingsFileIsMovedAndItsLevelApplied()
        ' A file under the old name that holds 1 must be moved, and its level must be applied,
        ' which leaves f equal to step_f.
        File.WriteAllText(Path.Combine(appData, "MusicFinderFileManagerData.ini"), "1")
        Dim form As Form1 = Shown()
        Assert.False(File.Exists(Path.Combine(appData, "MusicFinderFileManagerData.ini")))
        Assert.Equal(CSng(Member(form, "step_f")), CSng(Member(form, "f")))
        Assert.Equal("1", File.ReadAllText(Path.Combine(appData, "selverix", "StyleFormatFinderUI.ini")))
        form.Dispose()

        ' With the new file there too, the old one stays where it is and the new level is kept.
        File.WriteAllText(Path.Combine(appData, "MusicFinderFileManagerData.ini"), "2")
        ' The new file still holds 1 and the old one holds 2, so f equal to step_f shows that the
        ' new file was read.
        Dim again As Form1 = Shown()
        Assert.True(File.Exists(Path.Combine(appData, "MusicFinderFileManagerData.ini")))
        Assert.Equal(CSng(Member(again, "step_f")), CSng(Member(again, "f")))
        again.Dispose()
    End Sub

    <Fact>
    Public Sub ExitEndsTheForm()
        Dim form As Form1 = Shown()
        ' Exit must dispose the form, not just hide it.
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    ' A MIDI file of one track holding the given marker meta events.
    Private Shared Sub WriteMidi(ByVal file As String, ByVal ParamArray markers As String())
        ' Each marker adds a fixed prefix, its length and its text, and a fixed sequence ends the
        ' track; the track length is written ahead of the track.
        Dim track As String = ""
        For Each m As String In markers
            track &= ChrW(0) & ChrW(255) & ChrW(6) & ChrW(m.Length) & m
        Next
        track &= ChrW(0) & ChrW(255) & ChrW(47) & ChrW(0)
        Dim midi As String = "MThd" & ChrW(0) & ChrW(0) & ChrW(0) & ChrW(6) & ChrW(0) & ChrW(0) & ChrW(0) & ChrW(1) & ChrW(1) & ChrW(224) &
            "MTrk" & ChrW(0) & ChrW(0) & ChrW(0) & ChrW(track.Length) & track
        System.IO.File.WriteAllBytes(file, Text.Encoding.GetEncoding(28591).GetBytes(midi))
    End Sub

    ' What Open Folder lists for a folder: check, then the sort, as the handler does.
    Private Shared Function Scan(ByVal form As Form1, ByVal folder As String, ByVal subdirs As Boolean) As Object()
        ' The list is cleared first so that one scan's results do not carry into the next, since
        ' one test scans three times.
        Dim liste As ArrayList = CType(Member(form, "liste"), ArrayList)
        liste.Clear()
        ' The subdirs field is set before check is invoked with the folder as its only argument.
        GetType(Form1).GetField("subdirs", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, subdirs)
        GetType(Form1).GetMethod("check", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {folder})
        ' Sorting removes any dependence on the order in which the file system lists entries.
        liste.Sort()
        Return liste.ToArray()
    End Function

    <Fact>
    Public Sub OpenFolderListsStyleFilesBySffMarker()
        Dim folder As String = Path.Combine(appData, "styles")
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        ' c.bcs holds SFF2 before SFF1 and is listed as SFF 2, while b.prs is listed as SFF 1
        ' after its Intro A marker, so the first SFF marker decides.
        WriteMidi(Path.Combine(folder, "a.sty"), "SFF2")
        WriteMidi(Path.Combine(folder, "b.prs"), "Intro A", "SFF1")
        WriteMidi(Path.Combine(folder, "c.bcs"), "SFF2", "SFF1")
        ' d.sst has no SFF marker, e.mid has an extension that is not in the style list, and f.sty
        ' is not MIDI, so all three must be left out.
        WriteMidi(Path.Combine(folder, "d.sst"), "Main A")
        WriteMidi(Path.Combine(folder, "e.mid"), "SFF1")
        File.WriteAllText(Path.Combine(folder, "f.sty"), "not a MIDI file")
        WriteMidi(Path.Combine(folder, "sub", "g.fps"), "SFF1")
        ' A subfolder that may not be read, even by root: another process's map_files.
        Process.Start("ln", "-s /proc/1/map_files " & Path.Combine(folder, "locked")).WaitForExit()

        Dim form As New Form1
        ' RadioButton2 lists bare file names and RadioButton1 lists full paths, as the expected
        ' arrays show.
        form.RadioButton2.Checked = True
        Assert.Equal({"SFF 1 - b.prs", "SFF 2 - a.sty", "SFF 2 - c.bcs"}, Scan(form, folder, False))
        ' With subdirs True, g.fps from sub joins the list, and the unreadable link must not stop
        ' the scan.
        Assert.Equal({"SFF 1 - b.prs", "SFF 1 - g.fps", "SFF 2 - a.sty", "SFF 2 - c.bcs"}, Scan(form, folder, True))
        form.RadioButton1.Checked = True
        Assert.Equal({"SFF 1 - " & Path.Combine(folder, "b.prs"), "SFF 1 - " & Path.Combine(folder, "sub", "g.fps"),
                      "SFF 2 - " & Path.Combine(folder, "a.sty"), "SFF 2 - " & Path.Combine(folder, "c.bcs")}, Scan(form, folder, True))
        form.Dispose()
    End Sub

    <Fact>
    Public Sub AboutShowsItsValuesAtTheViewScale()
        Dim form As Form1 = Shown()
        Dim about As About = CType(BoxOf(form.AboutToolStripMenuItem), About)
        Dim version As String = CType(Attribute.GetCustomAttribute(GetType(Form1).Assembly, GetType(AssemblyInformationalVersionAttribute)), AssemblyInformationalVersionAttribute).InformationalVersion
        Assert.Equal("Version " & version, about.Label2.Text)
        Assert.Equal(CStr(Member(form, "copyright")), about.Label3.Text)
        Assert.Equal("mailto:info@stylesoft.example", about.LinkLabel1.Text)
        Assert.Equal("http://www.stylesoft.example/yamaha/software/sff", about.LinkLabel2.Text)

        ' After Large, the second box must be f times as wide within a pixel: a width of 300 at f
        ' = 1.5 gives 449 to 451.
        form.LargeToolStripMenuItem.PerformClick()
        Dim f As Single = CSng(Member(form, "f"))
        Dim large As About = CType(BoxOf(form.AboutToolStripMenuItem), About)
        Assert.InRange(large.ClientSize.Width, about.ClientSize.Width * f - 1, about.ClientSize.Width * f + 1)
        ' Font sizes must match to two decimals.
        Assert.Equal(about.Label2.Font.Size * f, large.Label2.Font.Size, 2)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub RegistrationBoxGrowsWithTheViewScale()
        Dim form As Form1 = Shown()
        Dim normal As Regis = CType(BoxOf(form.RegistrationToolStripMenuItem), Regis)
        Assert.Equal("Registration", normal.Text)
        form.EvenLargerToolStripMenuItem.PerformClick()
        Dim f As Single = CSng(Member(form, "f"))
        Dim large As Regis = CType(BoxOf(form.RegistrationToolStripMenuItem), Regis)
        ' Height is checked here, while the About test checks width.
        Assert.InRange(large.ClientSize.Height, normal.ClientSize.Height * f - 1, normal.ClientSize.Height * f + 1)
        Assert.Equal(normal.Label1.Font.Size * f, large.Label1.Font.Size, 2)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub HelpFileLiesBesideTheProgram()
        Dim form As New Form1
        ' CodeBase is a URI; LocalPath turns it into a file path, and HelpNamespace is joined to
        ' that folder as a file name.
        Dim chm As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Form1).Assembly.CodeBase).LocalPath), form.HelpProvider1.HelpNamespace)
        Assert.True(File.Exists(chm), chm & " is missing")
        ' A compiled HTML Help file begins with the ASCII bytes ITSF, so a file of any other kind
        ' fails here.
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(chm), 0, 4))
        form.Dispose()
    End Sub

End Class
