<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.SourceFileGB = New System.Windows.Forms.GroupBox
        Me.BrowseBtn = New System.Windows.Forms.Button
        Me.SourceFile = New System.Windows.Forms.TextBox
        Me.SelectedAlgorithm = New System.Windows.Forms.ComboBox
        Me.CalculateBtn = New System.Windows.Forms.Button
        Me.AlgorithmGB = New System.Windows.Forms.GroupBox
        Me.ResultGB = New System.Windows.Forms.GroupBox
        Me.Copy2ClipBoardBtn = New System.Windows.Forms.LinkLabel
        Me.Result = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusLbl = New System.Windows.Forms.ToolStripStatusLabel
        Me.ExpectedGB = New System.Windows.Forms.GroupBox
        Me.MatchLbl = New System.Windows.Forms.Label
        Me.ExpectedValue = New System.Windows.Forms.TextBox
        Me.ProgressGB = New System.Windows.Forms.GroupBox
        Me.HashProgressBar = New System.Windows.Forms.ProgressBar
        Me.HelpBtn = New System.Windows.Forms.LinkLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.BGHasher = New System.ComponentModel.BackgroundWorker
        Me.SourceFileGB.SuspendLayout()
        Me.AlgorithmGB.SuspendLayout()
        Me.ResultGB.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ExpectedGB.SuspendLayout()
        Me.ProgressGB.SuspendLayout()
        Me.SuspendLayout()
        '
        'SourceFileGB
        '
        Me.SourceFileGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceFileGB.Controls.Add(Me.BrowseBtn)
        Me.SourceFileGB.Controls.Add(Me.SourceFile)
        Me.SourceFileGB.Location = New System.Drawing.Point(12, 12)
        Me.SourceFileGB.Name = "SourceFileGB"
        Me.SourceFileGB.Size = New System.Drawing.Size(435, 66)
        Me.SourceFileGB.TabIndex = 0
        Me.SourceFileGB.TabStop = False
        Me.SourceFileGB.Text = "File"
        '
        'BrowseBtn
        '
        Me.BrowseBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseBtn.Location = New System.Drawing.Point(346, 25)
        Me.BrowseBtn.Name = "BrowseBtn"
        Me.BrowseBtn.Size = New System.Drawing.Size(75, 23)
        Me.BrowseBtn.TabIndex = 1
        Me.BrowseBtn.Text = "Browse..."
        Me.BrowseBtn.UseVisualStyleBackColor = True
        '
        'SourceFile
        '
        Me.SourceFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceFile.Location = New System.Drawing.Point(19, 27)
        Me.SourceFile.Name = "SourceFile"
        Me.SourceFile.Size = New System.Drawing.Size(321, 20)
        Me.SourceFile.TabIndex = 0
        '
        'SelectedAlgorithm
        '
        Me.SelectedAlgorithm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectedAlgorithm.FormattingEnabled = True
        Me.SelectedAlgorithm.Items.AddRange(New Object() {"MD5", "SHA1", "SHA256", "SHA384", "SHA512"})
        Me.SelectedAlgorithm.Location = New System.Drawing.Point(26, 27)
        Me.SelectedAlgorithm.Name = "SelectedAlgorithm"
        Me.SelectedAlgorithm.Size = New System.Drawing.Size(101, 21)
        Me.SelectedAlgorithm.TabIndex = 0
        '
        'CalculateBtn
        '
        Me.CalculateBtn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CalculateBtn.Enabled = False
        Me.CalculateBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CalculateBtn.Location = New System.Drawing.Point(113, 92)
        Me.CalculateBtn.Name = "CalculateBtn"
        Me.CalculateBtn.Size = New System.Drawing.Size(381, 35)
        Me.CalculateBtn.TabIndex = 2
        Me.CalculateBtn.Text = "Calculate Hash"
        Me.CalculateBtn.UseVisualStyleBackColor = True
        '
        'AlgorithmGB
        '
        Me.AlgorithmGB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AlgorithmGB.Controls.Add(Me.SelectedAlgorithm)
        Me.AlgorithmGB.Location = New System.Drawing.Point(453, 12)
        Me.AlgorithmGB.Name = "AlgorithmGB"
        Me.AlgorithmGB.Size = New System.Drawing.Size(149, 66)
        Me.AlgorithmGB.TabIndex = 1
        Me.AlgorithmGB.TabStop = False
        Me.AlgorithmGB.Text = "Algorithm"
        '
        'ResultGB
        '
        Me.ResultGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultGB.Controls.Add(Me.Copy2ClipBoardBtn)
        Me.ResultGB.Controls.Add(Me.Result)
        Me.ResultGB.Enabled = False
        Me.ResultGB.Location = New System.Drawing.Point(12, 139)
        Me.ResultGB.Name = "ResultGB"
        Me.ResultGB.Size = New System.Drawing.Size(590, 99)
        Me.ResultGB.TabIndex = 3
        Me.ResultGB.TabStop = False
        Me.ResultGB.Text = "Result"
        '
        'Copy2ClipBoardBtn
        '
        Me.Copy2ClipBoardBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Copy2ClipBoardBtn.AutoSize = True
        Me.Copy2ClipBoardBtn.Location = New System.Drawing.Point(478, 78)
        Me.Copy2ClipBoardBtn.Name = "Copy2ClipBoardBtn"
        Me.Copy2ClipBoardBtn.Size = New System.Drawing.Size(90, 13)
        Me.Copy2ClipBoardBtn.TabIndex = 1
        Me.Copy2ClipBoardBtn.TabStop = True
        Me.Copy2ClipBoardBtn.Text = "Copy to Clipboard"
        '
        'Result
        '
        Me.Result.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Result.Location = New System.Drawing.Point(20, 19)
        Me.Result.Multiline = True
        Me.Result.Name = "Result"
        Me.Result.ReadOnly = True
        Me.Result.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Result.Size = New System.Drawing.Size(549, 56)
        Me.Result.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLbl})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 340)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(614, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 6
        '
        'StatusLbl
        '
        Me.StatusLbl.Name = "StatusLbl"
        Me.StatusLbl.Size = New System.Drawing.Size(39, 17)
        Me.StatusLbl.Text = "Ready"
        '
        'ExpectedGB
        '
        Me.ExpectedGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExpectedGB.Controls.Add(Me.MatchLbl)
        Me.ExpectedGB.Controls.Add(Me.ExpectedValue)
        Me.ExpectedGB.Enabled = False
        Me.ExpectedGB.Location = New System.Drawing.Point(12, 244)
        Me.ExpectedGB.Name = "ExpectedGB"
        Me.ExpectedGB.Size = New System.Drawing.Size(590, 84)
        Me.ExpectedGB.TabIndex = 4
        Me.ExpectedGB.TabStop = False
        Me.ExpectedGB.Text = "Expected Value"
        '
        'MatchLbl
        '
        Me.MatchLbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MatchLbl.AutoSize = True
        Me.MatchLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MatchLbl.ForeColor = System.Drawing.Color.Black
        Me.MatchLbl.Location = New System.Drawing.Point(508, 38)
        Me.MatchLbl.Name = "MatchLbl"
        Me.MatchLbl.Size = New System.Drawing.Size(68, 15)
        Me.MatchLbl.TabIndex = 2
        Me.MatchLbl.Text = "No Match"
        Me.MatchLbl.Visible = False
        '
        'ExpectedValue
        '
        Me.ExpectedValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExpectedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpectedValue.Location = New System.Drawing.Point(22, 18)
        Me.ExpectedValue.Multiline = True
        Me.ExpectedValue.Name = "ExpectedValue"
        Me.ExpectedValue.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ExpectedValue.Size = New System.Drawing.Size(476, 56)
        Me.ExpectedValue.TabIndex = 0
        '
        'ProgressGB
        '
        Me.ProgressGB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressGB.Controls.Add(Me.HashProgressBar)
        Me.ProgressGB.Location = New System.Drawing.Point(12, 139)
        Me.ProgressGB.Name = "ProgressGB"
        Me.ProgressGB.Size = New System.Drawing.Size(590, 93)
        Me.ProgressGB.TabIndex = 6
        Me.ProgressGB.TabStop = False
        Me.ProgressGB.Text = "Calculating..."
        Me.ProgressGB.Visible = False
        '
        'HashProgressBar
        '
        Me.HashProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HashProgressBar.Location = New System.Drawing.Point(22, 27)
        Me.HashProgressBar.Name = "HashProgressBar"
        Me.HashProgressBar.Size = New System.Drawing.Size(546, 48)
        Me.HashProgressBar.TabIndex = 0
        '
        'HelpBtn
        '
        Me.HelpBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpBtn.AutoSize = True
        Me.HelpBtn.Location = New System.Drawing.Point(570, 343)
        Me.HelpBtn.Name = "HelpBtn"
        Me.HelpBtn.Size = New System.Drawing.Size(35, 13)
        Me.HelpBtn.TabIndex = 5
        Me.HelpBtn.TabStop = True
        Me.HelpBtn.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.RestoreDirectory = True
        Me.OpenFileDialog1.Title = "File to hash"
        '
        'BGHasher
        '
        Me.BGHasher.WorkerReportsProgress = True
        Me.BGHasher.WorkerSupportsCancellation = True
        '
        'FrmMain
        '
        Me.AcceptButton = Me.CalculateBtn
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 362)
        Me.Controls.Add(Me.HelpBtn)
        Me.Controls.Add(Me.ExpectedGB)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.AlgorithmGB)
        Me.Controls.Add(Me.CalculateBtn)
        Me.Controls.Add(Me.SourceFileGB)
        Me.Controls.Add(Me.ResultGB)
        Me.Controls.Add(Me.ProgressGB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(900, 400)
        Me.MinimumSize = New System.Drawing.Size(500, 400)
        Me.Name = "FrmMain"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Swift Hash"
        Me.SourceFileGB.ResumeLayout(False)
        Me.SourceFileGB.PerformLayout()
        Me.AlgorithmGB.ResumeLayout(False)
        Me.ResultGB.ResumeLayout(False)
        Me.ResultGB.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ExpectedGB.ResumeLayout(False)
        Me.ExpectedGB.PerformLayout()
        Me.ProgressGB.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SourceFileGB As System.Windows.Forms.GroupBox
    Friend WithEvents SelectedAlgorithm As System.Windows.Forms.ComboBox
    Friend WithEvents BrowseBtn As System.Windows.Forms.Button
    Friend WithEvents SourceFile As System.Windows.Forms.TextBox
    Friend WithEvents CalculateBtn As System.Windows.Forms.Button
    Friend WithEvents AlgorithmGB As System.Windows.Forms.GroupBox
    Friend WithEvents ResultGB As System.Windows.Forms.GroupBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLbl As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Result As System.Windows.Forms.TextBox
    Friend WithEvents ExpectedGB As System.Windows.Forms.GroupBox
    Friend WithEvents MatchLbl As System.Windows.Forms.Label
    Friend WithEvents ExpectedValue As System.Windows.Forms.TextBox
    Friend WithEvents Copy2ClipBoardBtn As System.Windows.Forms.LinkLabel
    Friend WithEvents ProgressGB As System.Windows.Forms.GroupBox
    Friend WithEvents HashProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents HelpBtn As System.Windows.Forms.LinkLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BGHasher As System.ComponentModel.BackgroundWorker

End Class
