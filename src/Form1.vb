' Lists which files in a chosen folder (and optionally its subfolders) carry an SFF1 or SFF2
' marker, shows them sorted in a list box, and can save that list to a text file. The form can be
' enlarged in six levels, each step_f times the last. The chosen level is stored in a settings
' file and reapplied at the next load. Load computes step_f before reading the level, and
' mainScale always measures against the width captured at load, so it must run after both are set.
Option Strict On
Option Explicit On 

Imports Toub.Sound.Midi
Imports System.IO
Imports System.Reflection

Public Class Form1

    Dim subdirs As Boolean
    Dim liste As New ArrayList
    ''' <summary>
    ''' The current scale factor relative to the size at load; it starts at 1 and becomes step_f
    ''' raised to the chosen level.
    ''' </summary>
    Dim f As Single = 1
    Dim step_f As Single
    Dim me_width, me_height As Integer
    Dim userFileFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\selverix"
    Dim userFileName As String
    Dim userFile As FileInfo
    Dim hp As String = "http://www.stylesoft.example/yamaha/software/sff"
    Dim mail As String = "mailto:info@stylesoft.example"
    Dim copyright As String
    Dim tech As String = "http://www.stylesoft.example/yamaha/articles/software_4.htm"


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        me_width = Me.Width
        me_height = Me.Height

        ' The fifth root of the free-space ratio is used, so level 5 makes the form just fill the
        ' tighter dimension. For example, a 1920x1040 working area and an 800x600 form give
        ' 2.4^0.2 ≈ 1.191 and 1.733^0.2 ≈ 1.116, so step_f is 1.116, and 1.116^5 ≈ 1.733 fills the
        ' height.
        Dim f_w As Single = CSng(Math.Pow(Screen.PrimaryScreen.WorkingArea.Width / Me.Width, 0.2))
        Dim f_h As Single = CSng(Math.Pow(Screen.PrimaryScreen.WorkingArea.Height / Me.Height, 0.2))
        If f_w > f_h Then
            step_f = f_h
        Else
            step_f = f_w
        End If

        ' The cap keeps each step at about 15%, so level 5 is at most about 1.148^5 ≈ 2 times the
        ' size at load, even on a large screen.
        If step_f > 1.148 Then step_f = 1.148F

        Dim userFolder As New DirectoryInfo(userFileFolder)
        If Not userFolder.Exists Then
            userFolder.Create()
        End If
        userFileName = userFileFolder & "\StyleFormatFinderUI.ini"
        userFile = New FileInfo(userFileName)

        ' The old settings file is moved into the new folder before userFile is read, so its level
        ' still applies, unless the new file already exists and keeps its own level.
        Dim oldFile As New FileInfo(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\MusicFinderFileManagerData.ini")
        If oldFile.Exists AndAlso Not File.Exists(userFileName) Then
            oldFile.MoveTo(userFileName)
        End If

        If userFile.Exists Then
            Dim file As StreamReader = New StreamReader(userFileName, True)
            Dim f_level As Integer
            ' Every line is read and the last one wins. A non-numeric line counts as level 0.
            Do While file.Peek <> -1
                Integer.TryParse(file.ReadLine, f_level)
                f = CSng(Math.Pow(step_f, f_level))
            Loop
            file.Close()
            ' mainScale also writes the level back, so the file ends up holding a single line. If
            ' the file is empty, the loop never runs, and f stays 1 at level 0.
            mainScale(f, f_level)
        End If

        Dim copyrightAttributes() As Object = Reflection.Assembly.GetExecutingAssembly.GetCustomAttributes(GetType(AssemblyCopyrightAttribute), False)
        If copyrightAttributes.Length = 0 Then
            copyright = "© Example Author"
        Else
            copyright = CType(copyrightAttributes(0), AssemblyCopyrightAttribute).Copyright
        End If

    End Sub

    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        ' The list is cleared before the dialog opens, so cancelling leaves it empty.
        liste.Clear()
        ListBox1.Items.Clear()
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Return
        Dim sfolder As String = FolderBrowserDialog1.SelectedPath
        If sfolder <> "" Then
            If MessageBox.Show("Include Subfolders ?", "User choice", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                subdirs = True
            Else
                subdirs = False
            End If
            check(sfolder)
            ' Each entry begins with "SFF 1 - " or "SFF 2 - ", so sorting groups the files by
            ' format before ordering them by name or path.
            liste.Sort()
            Dim x As Integer
            For x = 0 To liste.Count - 1
                ListBox1.Items.Add(liste.Item(x).ToString)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills liste for one folder. subdirs must be set before the call, because the recursion reads
    ''' that field rather than a parameter.
    ''' </summary>
    Private Sub check(ByVal sfolder As String)
        Dim fname As String
        For Each fname In System.IO.Directory.GetFiles(sfolder)
            Dim file As New System.IO.FileInfo(fname)

            ' The extension is the text after the last dot, lowercased. A name with no dot makes
            ' LastIndexOf return -1, and then the whole name is tested.
            If YamahaCommon.exts.Contains(fname.ToLower.Substring(fname.LastIndexOf(".") + 1)) Then
                Try
                    ' File attributes are reset to Normal before the file is read.
                    file.Attributes = FileAttributes.Normal

                    ' Only the first track is searched, and the first SFF1 or SFF2 marker found
                    ' decides the label. A file the MIDI library cannot import, or one with no
                    ' tracks, ends in the empty Catch and is not listed.
                    Dim track As MidiTrack = MidiSequence.Import(file.ToString).GetTracks()(0)
                    Dim x As Integer
                    For x = 0 To track.Events.Count - 1
                        If TypeOf track.Events(x) Is Marker Then
                            Dim m As Marker = CType(track.Events(x), Marker)
                            If m.Text = "SFF2" Then
                                ' RadioButton1 chooses between the full path and the bare file
                                ' name.
                                If RadioButton1.Checked Then
                                    liste.Add("SFF 2 - " & file.FullName)
                                Else
                                    liste.Add("SFF 2 - " & file.Name)
                                End If
                                Exit For
                            ElseIf m.Text = "SFF1" Then
                                If RadioButton1.Checked Then
                                    liste.Add("SFF 1 - " & file.FullName)
                                Else
                                    liste.Add("SFF 1 - " & file.Name)
                                End If
                                Exit For
                            End If
                        End If
                    Next x
                Catch
                End Try
            End If
        Next

        If subdirs = True Then
            Dim dir As String
            For Each dir In System.IO.Directory.GetDirectories(sfolder)
                Try
                    ' The path is rebuilt from sfolder plus the last separator and name of dir.
                    check(sfolder & dir.Substring(dir.LastIndexOf(Path.DirectorySeparatorChar)))
                Catch ex As UnauthorizedAccessException
                    ' A subfolder that may not be read is left out of the list.
                End Try
            Next
        End If

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, Button1.Click
        ' Disposing the form closes its window. Both the menu item and Button1 end up here.
        Dispose()
    End Sub

    Private Sub SaveListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveListToolStripMenuItem.Click, Button2.Click
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            ' False overwrites any existing file. Each list entry becomes one line.
            Dim file As StreamWriter = New StreamWriter(SaveFileDialog1.FileName, False)
            Dim x As Integer
            For x = 0 To ListBox1.Items.Count - 1
                file.WriteLine(ListBox1.Items.Item(x))
            Next
            file.Close()
        End If
    End Sub

    Private Sub OnlineHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start(hp & "/help.htm")
    End Sub

    Private Sub HelpContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpContentsToolStripMenuItem.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
    End Sub

    Private Sub HelpSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpSearchToolStripMenuItem.Click
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Find, "")
    End Sub

    Private Sub TechnicalHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TechnicalHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start(tech)
    End Sub

    Private Sub CheckForNewVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForNewVersionToolStripMenuItem.Click
        ' The running product version is passed in the page fragment.
        System.Diagnostics.Process.Start(hp & "/index.htm#" & Application.ProductVersion)
    End Sub

    Private Sub RegistrationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationToolStripMenuItem.Click
        ' f is passed so the dialog can match the main form's current scale.
        Dim r As New Regis(f)
        r.ShowDialog(Me)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim AboutForm As New About(Application.ProductVersion, copyright, mail, hp, f)
        AboutForm.ShowDialog(Me)
    End Sub

    Private Sub NormalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalToolStripMenuItem.Click
        ' Each level handler sets f to step_f raised to its level, the same value Load gets from
        ' Math.Pow. The level number is what gets saved.
        f = 1
        mainScale(f, 0)
    End Sub
    Private Sub LargeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LargeToolStripMenuItem.Click
        f = step_f
        mainScale(f, 1)
    End Sub
    Private Sub LargerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LargerToolStripMenuItem.Click
        f = step_f * step_f
        mainScale(f, 2)
    End Sub
    Private Sub LargestToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LargestToolStripMenuItem.Click
        f = step_f * step_f * step_f
        mainScale(f, 3)
    End Sub
    Private Sub EvenLargerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EvenLargerToolStripMenuItem.Click
        f = step_f * step_f * step_f * step_f
        mainScale(f, 4)
    End Sub
    Private Sub SuperLargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperLargeToolStripMenuItem.Click
        f = step_f * step_f * step_f * step_f * step_f
        mainScale(f, 5)
    End Sub

    ''' <summary>
    ''' The parameter f hides the field of the same name, and callers pass the field's new value.
    ''' The level is saved before the form is resized.
    ''' </summary>
    Private Sub mainScale(ByVal f As Single, ByVal level As Integer)
        Dim file As StreamWriter = New StreamWriter(userFileName, False)
        file.Write(level)
        file.Close()

        ' Scale works relative to the current size, so the factor is the target size divided by
        ' the current size. For example, a width of 800 at load that is now 960 (f was 1.2) gives
        ' 1.44 × 800 / 960 = 1.2 for the next level, which brings the width to 1152 = 800 × 1.44.
        Dim scalerFactor As Single = f * me_width / Me.Width
        Me.Scale(New System.Drawing.SizeF(scalerFactor, scalerFactor))

        ScaleUI(scalerFactor)

    End Sub

    Private Sub ScaleUI(ByVal scalerFactor As Single)
        Dim ctrl As Control

        ' Only the form's direct child controls get new fonts; controls nested inside containers
        ' keep their own. Only the Bold style is carried into the new font.
        For Each ctrl In Me.Controls
            Dim fname As String = ctrl.Font.Name
            Dim fsize As Single = ctrl.Font.Size
            If ctrl.Font.Bold Then
                ctrl.Font = New System.Drawing.Font(fname, scalerFactor * fsize, System.Drawing.FontStyle.Bold)
            Else
                ctrl.Font = New System.Drawing.Font(fname, scalerFactor * fsize)
            End If
        Next ctrl

        ' After resizing, the form is centred in the primary screen's working area.
        Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
        Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
        Me.Refresh()
    End Sub

End Class
