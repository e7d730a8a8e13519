Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports Xunit

''' <summary>
''' Drives the real main window on the shared UI thread through Program.Run, reaching each control
''' by its name, as a user would.
''' </summary>
Public Class FrmMainTests

    ' Ten thousand bytes: two full 4096-byte chunks and a short one.
    Private ReadOnly Data As Byte() = Enumerable.Range(0, 10000).Select(Function(i) CByte(i Mod 251)).ToArray()

    ''' <summary>
    ''' Each call writes a fresh temporary file holding Data, so tests do not share a file.
    ''' </summary>
    Private Function DataFile() As String
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllBytes(file, Data)
        Return file
    End Function

    Private Function Digest(ByVal algorithm As String) As String
        ' BitConverter gives upper-case hex pairs joined by dashes; with the dashes removed, this
        ' is the reference text that the Result box is compared with.
        Return BitConverter.ToString(HashAlgorithm.Create(algorithm).ComputeHash(Data)).Replace("-", "")
    End Function

    ''' <summary>
    ''' Types file into the File box, chooses algorithm, presses Calculate Hash and waits until the
    ''' window is usable again.
    ''' </summary>
    Private Sub Calculate(ByVal main As FrmMain, ByVal file As String, Optional ByVal algorithm As String = "MD5")
        ' The button is found before the click so that PumpUntil can poll its Enabled state;
        ' pumping lets the program's background work report back on this thread.
        Dim calculate = Find(Of Button)(main, "CalculateBtn")
        Find(Of TextBox)(main, "SourceFile").Text = file
        Find(Of ComboBox)(main, "SelectedAlgorithm").Text = algorithm
        calculate.PerformClick()
        PumpUntil(Function() calculate.Enabled)
    End Sub

    Private Sub ClickLink(ByVal main As FrmMain, ByVal name As String)
        Dim link = Find(Of LinkLabel)(main, name)
        ' OnLinkClicked is not public, so it is called through reflection with the label's first
        ' link, raising LinkClicked as a click would.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    <Fact>
    Public Sub StartsWithMD5AndCalculatesOnlyAnExistingFile()
        Program.Run(New String() {},
            Sub(main)
                Dim calculate = Find(Of Button)(main, "CalculateBtn")
                Dim file = Find(Of TextBox)(main, "SourceFile")
                Assert.Equal("Swift Hash", main.Text)
                Assert.Equal("MD5", Find(Of ComboBox)(main, "SelectedAlgorithm").Text)
                ' Calculate stays disabled until the File box names a file that exists; adding
                ' ".missing" to the path disables it again.
                Assert.False(calculate.Enabled)
                file.Text = DataFile()
                Assert.True(calculate.Enabled)
                file.Text &= ".missing"
                Assert.False(calculate.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub BrowseFillsTheFileBox()
        Dim file = DataFile()
        Program.Run(New String() {},
            Sub(main)
                ' The handler is set up before Browse is pressed because PerformClick does not
                ' return while the dialog is open; the timer fires inside the dialog's message
                ' loop.
                WhenOpen(Function(window) window.Modal,
                    Sub(dialog)
                        ' The first combo box with DropDown style is used as the dialog's editable
                        ' file name field.
                        dialog.Controls.OfType(Of ComboBox).First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                        DirectCast(dialog.AcceptButton, Button).PerformClick()
                    End Sub)
                Find(Of Button)(main, "BrowseBtn").PerformClick()
                Assert.Equal(file, Find(Of TextBox)(main, "SourceFile").Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData("MD5")>
    <InlineData("SHA1")>
    <InlineData("SHA256")>
    <InlineData("SHA384")>
    <InlineData("SHA512")>
    Public Sub HashesTheFileWithTheChosenAlgorithm(ByVal algorithm As String)
        Program.Run(New String() {},
            Sub(main)
                ' The status label sits in the strip's Items, not its Controls, so it is reached
                ' through Items.
                Dim status = DirectCast(Find(Of StatusStrip)(main, "StatusStrip1").Items("StatusLbl"), ToolStripStatusLabel)
                Dim seen As New List(Of String)
                ' Every status text is recorded, so that short-lived texts can still be checked
                ' once the run has ended.
                AddHandler status.TextChanged, Sub() seen.Add(status.Text)
                Calculate(main, DataFile(), algorithm)
                Assert.Equal("Result (" & algorithm & ")", Find(Of GroupBox)(main, "ResultGB").Text)
                Assert.Equal(Digest(algorithm), Find(Of TextBox)(main, "Result").Text)
                Assert.Equal(100, Find(Of ProgressBar)(main, "HashProgressBar").Value)
                ' The last two status texts must be the final progress and then "Ready", in that
                ' order.
                Assert.Equal({"Hashing - 100%", "Ready"}, seen.Skip(seen.Count - 2))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExpectedValueShowsMatchInEitherCaseOrNoMatch()
        Program.Run(New String() {},
            Sub(main)
                Dim expected = Find(Of TextBox)(main, "ExpectedValue")
                Dim match = Find(Of Label)(main, "MatchLbl")
                Calculate(main, DataFile())
                ' A lower-case digest still shows Match, so the comparison ignores case.
                expected.Text = Digest("MD5").ToLower
                Assert.True(match.Visible)
                Assert.Equal("Match", match.Text)
                Assert.Equal(Color.Green, match.ForeColor)
                ' A SHA1 digest is not the MD5 result, so the label turns red with "No Match".
                expected.Text = Digest("SHA1")
                Assert.Equal("No Match", match.Text)
                Assert.Equal(Color.Red, match.ForeColor)
                expected.Text = ""
                Assert.False(match.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyToClipboardCopiesTheResult()
        Program.Run(New String() {},
            Sub(main)
                Calculate(main, DataFile())
                ' The clipboard is seeded with other text so that a stale value cannot pass the
                ' check.
                Clipboard.SetText("nothing copied")
                ClickLink(main, "Copy2ClipBoardBtn")
                Assert.Equal(Digest("MD5"), Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub CommandLineHashesAtOnceAndComparesWithTheClipboard()
        ' The clipboard is filled before the start because, with arguments given, its lower-case
        ' text shows up unchanged in the ExpectedValue box.
        Clipboard.SetText(Digest("SHA256").ToLower)
        ' The arguments are the file and then the algorithm; hashing starts without a click, so
        ' the test only pumps until Calculate is enabled again.
        Program.Run(New String() {DataFile(), "SHA256"},
            Sub(main)
                PumpUntil(Function() Find(Of Button)(main, "CalculateBtn").Enabled)
                Assert.Equal("SHA256", Find(Of ComboBox)(main, "SelectedAlgorithm").Text)
                Assert.Equal(Digest("SHA256"), Find(Of TextBox)(main, "Result").Text)
                Assert.Equal(Digest("SHA256").ToLower, Find(Of TextBox)(main, "ExpectedValue").Text)
                Assert.True(Find(Of Label)(main, "MatchLbl").Visible)
                Assert.Equal("Match", Find(Of Label)(main, "MatchLbl").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndClosesWithOK()
        Program.Run(New String() {},
            Sub(main)
                ' The window is kept in this variable so that its visibility can be checked after
                ' ClickLink returns.
                Dim about As FrmAbout = Nothing
                Dim shown As New List(Of String)
                WhenOpen(Function(window) TypeOf window Is FrmAbout,
                    Sub(window)
                        about = DirectCast(window, FrmAbout)
                        ' The label texts are gathered in a fixed order to compare them with the
                        ' expected list.
                        shown.AddRange({"LabelProductName", "LabelVersion", "LabelCopyright", "LabelCompanyName"}.Select(Function(name) Find(Of Label)(about, name).Text))
                        Assert.NotNull(Find(Of PictureBox)(about, "LogoPictureBox").Image)
                        Find(Of Button)(about, "OKButton").PerformClick()
                    End Sub)
                ClickLink(main, "HelpBtn")
                Assert.False(about.Visible)
                Assert.Equal({"Swift Hash", "Version 1.0.0.0", "Copyright © 2026 Swift Hash developers", "Swift Hash developers"}, shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFailedRunShowsTheErrorAndLeavesTheWindowUsable()
        Dim file = DataFile()
        Program.Run(New String() {},
            Sub(main)
                Dim caption As String = Nothing
                ' The error message box is the modal window here; its caption is kept and the box
                ' is closed through BeginInvoke.
                WhenOpen(Function(window) window.Modal,
                    Sub(message)
                        caption = message.Text
                        message.BeginInvoke(New Action(AddressOf message.Close))
                    End Sub)
                ' The box is filled while the file still exists, so Calculate is enabled before
                ' the file is removed and the run fails when it reads the file.
                Find(Of TextBox)(main, "SourceFile").Text = file
                IO.File.Delete(file)
                Calculate(main, file)
                Assert.Equal("Error", caption)
                Assert.Equal("", Find(Of TextBox)(main, "Result").Text)
                ' After the failure the Result box stays empty and the source group is usable
                ' again.
                Assert.True(Find(Of GroupBox)(main, "SourceFileGB").Enabled)
                ' Rewriting the same file and calculating again shows that the window still works
                ' after an error.
                IO.File.WriteAllBytes(file, Data)
                Calculate(main, file)
                Assert.Equal(Digest("MD5"), Find(Of TextBox)(main, "Result").Text)
            End Sub)
    End Sub
End Class
