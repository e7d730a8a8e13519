''' <summary>
''' Hashes a chosen file on a background worker with MD5 or one of four SHA variants, then compares
''' the result text with an expected value. Calculate disables the input groups, stores a new
''' AsyncHasher in the shared Hasher field and starts BGHasher. DoWork opens the file and routes the
''' hasher's progress events to the worker, which passes them to the progress bar. On completion the
''' groups are re-enabled, the result is shown and the match label is refreshed. When started with a
''' file path and an algorithm name as arguments, the form hashes at once and takes a valid hash
''' from the clipboard as the expected value.
''' </summary>
Public Class FrmMain
    Dim Hasher As AsyncHasher 'The class instance used for hashing.

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SelectedAlgorithm.SelectedIndex = 0

        ' Exactly two arguments are needed, file path then algorithm name; any other count or a
        ' missing file leaves the form idle.
        If My.Application.CommandLineArgs.Count = 2 Then
            If IO.File.Exists(My.Application.CommandLineArgs(0)) = True Then
                SourceFile.Text = My.Application.CommandLineArgs(0)
                SelectedAlgorithm.Text = My.Application.CommandLineArgs(1)
                ' The form is not visible yet, so PerformClick would do nothing; call the handler.
                CalculateBtn_Click(CalculateBtn, EventArgs.Empty)

                If My.Computer.Clipboard.ContainsText = True Then
                    ' The clipboard text is used only if ValidateString accepts it for the chosen
                    ' algorithm. Hashing is still running at this point, so the match shown here
                    ' is refreshed again on completion.
                    If AsyncHasher.ValidateString(My.Computer.Clipboard.GetText, SelectedAlgorithm.Text) Then
                        ExpectedValue.Text = My.Computer.Clipboard.GetText.Trim
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub BrowseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBtn.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            SourceFile.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub SourceFile_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SourceFile.TextChanged
        ' Calculate stays enabled only while the text names an existing file.
        CalculateBtn.Enabled = IO.File.Exists(SourceFile.Text)
    End Sub

    Private Sub Copy2ClipBoardBtn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Copy2ClipBoardBtn.LinkClicked
        My.Computer.Clipboard.SetText(Result.Text)
    End Sub

    Private Sub ExpectedValue_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpectedValue.TextChanged
        ' The label is hidden while ExpectedGB is disabled during hashing. Only the expected value
        ' is uppercased, so a match needs Result.Text to be uppercase already.
        MatchLbl.Visible = ExpectedValue.Text.Length > 0 And ExpectedGB.Enabled
        MatchLbl.Text = If(ExpectedValue.Text.ToUpper = Result.Text, "Match", "No Match")
        MatchLbl.ForeColor = If(ExpectedValue.Text.ToUpper = Result.Text, Color.Green, Color.Red)
    End Sub

    Private Sub CalculateBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CalculateBtn.Click
        'Reset the results screen
        ResultGB.Hide()
        ProgressGB.Show()

        SourceFileGB.Enabled = False
        AlgorithmGB.Enabled = False
        CalculateBtn.Enabled = False
        ResultGB.Enabled = False
        ExpectedGB.Enabled = False
        MatchLbl.Text = ""

        'Initialise the hasher
        Select Case SelectedAlgorithm.Text
            Case "MD5"
                Hasher = New AsyncHasher(System.Security.Cryptography.MD5.Create)
            Case "SHA1"
                Hasher = New AsyncHasher(System.Security.Cryptography.SHA1.Create)
            Case "SHA256"
                Hasher = New AsyncHasher(System.Security.Cryptography.SHA256.Create)
            Case "SHA384"
                Hasher = New AsyncHasher(System.Security.Cryptography.SHA384.Create)
            Case "SHA512"
                Hasher = New AsyncHasher(System.Security.Cryptography.SHA512.Create)
        End Select

        'Start the background worker and start hashing
        BGHasher.RunWorkerAsync()
    End Sub

    Private Sub BGHasher_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGHasher.DoWork
        Dim SourceStream As IO.FileStream = Nothing
        Try
            SourceStream = New IO.FileStream(SourceFile.Text, IO.FileMode.Open, IO.FileAccess.Read)

            ' ReportProgress hands each percentage to ProgressChanged, which runs on the UI
            ' thread, so this handler never touches controls directly.
            AddHandler Hasher.UpdateProgress, AddressOf BGHasher.ReportProgress

            Hasher.ComputeHash(SourceStream)

        Catch ex As Exception
            ' The error is shown and swallowed here, so RunWorkerCompleted still runs normally
            ' afterwards.
            MsgBox("Internal Error: " & ex.Message, MsgBoxStyle.Critical, "Error")
        Finally
            If SourceStream IsNot Nothing Then SourceStream.Close()
        End Try
    End Sub

    Private Sub BGHasher_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGHasher.ProgressChanged
        ' The percentage must lie within the bar's Minimum and Maximum, or setting Value throws.
        HashProgressBar.Value = e.ProgressPercentage
        StatusLbl.Text = "Hashing - " & e.ProgressPercentage.ToString & "%"

    End Sub

    Private Sub BGHasher_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGHasher.RunWorkerCompleted
        ProgressGB.Hide()
        ResultGB.Show()

        ResultGB.Text = "Result (" & SelectedAlgorithm.Text & ")"
        ' A failed run leaves the hasher without a hash, so the result stays empty.
        Result.Text = If(Hasher.Hash Is Nothing, "", Hasher.ToString)
        ResultGB.Enabled = True

        SourceFileGB.Enabled = True
        AlgorithmGB.Enabled = True
        CalculateBtn.Enabled = True
        ResultGB.Enabled = True
        ExpectedGB.Enabled = True
        StatusLbl.Text = "Ready"

        ' This repeats the match check against the new result; the handler uses neither sender nor
        ' e, so passing Nothing is harmless.
        ExpectedValue_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub HelpBtn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpBtn.LinkClicked
        FrmAbout.ShowDialog(Me)
    End Sub

End Class
