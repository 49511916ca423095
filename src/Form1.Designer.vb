<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pbMain = New System.Windows.Forms.PictureBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btOpen = New System.Windows.Forms.Button()
        Me.btSave = New System.Windows.Forms.Button()
        Me.lbPicSize = New System.Windows.Forms.Label()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.dSaveC = New System.Windows.Forms.SaveFileDialog()
        Me.dSaveRaw = New System.Windows.Forms.SaveFileDialog()
        Me.tbFilename = New System.Windows.Forms.TextBox()
        Me.lbFilename = New System.Windows.Forms.Label()
        Me.tbPicSize = New System.Windows.Forms.TextBox()
        Me.lbConvertedSize = New System.Windows.Forms.Label()
        Me.tbConvertedSize = New System.Windows.Forms.TextBox()
        Me.lbSaveAs = New System.Windows.Forms.Label()
        Me.rbC = New System.Windows.Forms.RadioButton()
        Me.rbRaw = New System.Windows.Forms.RadioButton()
        Me.lbArrayName = New System.Windows.Forms.Label()
        Me.tbArrayName = New System.Windows.Forms.TextBox()
        Me.btAbort = New System.Windows.Forms.Button()
        Me.btQuit = New System.Windows.Forms.Button()
        Me.lbProgress = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbTargetBoard = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbArduino = New System.Windows.Forms.RadioButton()
        Me.rbChipKit = New System.Windows.Forms.RadioButton()
        CType(Me.pbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbMain
        '
        Me.pbMain.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pbMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbMain.ImageLocation = ""
        Me.pbMain.Location = New System.Drawing.Point(12, 12)
        Me.pbMain.Name = "pbMain"
        Me.pbMain.Size = New System.Drawing.Size(320, 320)
        Me.pbMain.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbMain.TabIndex = 0
        Me.pbMain.TabStop = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "All files|*.*"
        '
        'btOpen
        '
        Me.btOpen.Location = New System.Drawing.Point(344, 12)
        Me.btOpen.Name = "btOpen"
        Me.btOpen.Size = New System.Drawing.Size(81, 23)
        Me.btOpen.TabIndex = 1
        Me.btOpen.Text = "&Open image"
        Me.btOpen.UseVisualStyleBackColor = True
        '
        'btSave
        '
        Me.btSave.Enabled = False
        Me.btSave.Location = New System.Drawing.Point(344, 336)
        Me.btSave.Name = "btSave"
        Me.btSave.Size = New System.Drawing.Size(81, 23)
        Me.btSave.TabIndex = 2
        Me.btSave.Text = "&Save"
        Me.btSave.UseVisualStyleBackColor = True
        '
        'lbPicSize
        '
        Me.lbPicSize.AutoSize = True
        Me.lbPicSize.Location = New System.Drawing.Point(12, 364)
        Me.lbPicSize.Name = "lbPicSize"
        Me.lbPicSize.Size = New System.Drawing.Size(64, 13)
        Me.lbPicSize.TabIndex = 4
        Me.lbPicSize.Text = "Dimensions:"
        '
        'pbProgress
        '
        Me.pbProgress.Location = New System.Drawing.Point(67, 502)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(358, 23)
        Me.pbProgress.TabIndex = 7
        Me.pbProgress.Visible = False
        '
        'dSaveC
        '
        Me.dSaveC.Filter = "C files|*.c|All files|*.*"
        '
        'dSaveRaw
        '
        Me.dSaveRaw.Filter = "Raw files|*.raw|All files|*.*"
        '
        'tbFilename
        '
        Me.tbFilename.Location = New System.Drawing.Point(101, 338)
        Me.tbFilename.Name = "tbFilename"
        Me.tbFilename.ReadOnly = True
        Me.tbFilename.Size = New System.Drawing.Size(231, 20)
        Me.tbFilename.TabIndex = 10
        Me.tbFilename.Text = "Please open an image..."
        '
        'lbFilename
        '
        Me.lbFilename.AutoSize = True
        Me.lbFilename.Location = New System.Drawing.Point(12, 341)
        Me.lbFilename.Name = "lbFilename"
        Me.lbFilename.Size = New System.Drawing.Size(52, 13)
        Me.lbFilename.TabIndex = 11
        Me.lbFilename.Text = "Filename:"
        '
        'tbPicSize
        '
        Me.tbPicSize.Location = New System.Drawing.Point(101, 361)
        Me.tbPicSize.Name = "tbPicSize"
        Me.tbPicSize.ReadOnly = True
        Me.tbPicSize.Size = New System.Drawing.Size(231, 20)
        Me.tbPicSize.TabIndex = 12
        '
        'lbConvertedSize
        '
        Me.lbConvertedSize.AutoSize = True
        Me.lbConvertedSize.Location = New System.Drawing.Point(12, 390)
        Me.lbConvertedSize.Name = "lbConvertedSize"
        Me.lbConvertedSize.Size = New System.Drawing.Size(82, 13)
        Me.lbConvertedSize.TabIndex = 13
        Me.lbConvertedSize.Text = "Converted Size:"
        '
        'tbConvertedSize
        '
        Me.tbConvertedSize.Location = New System.Drawing.Point(101, 387)
        Me.tbConvertedSize.Name = "tbConvertedSize"
        Me.tbConvertedSize.ReadOnly = True
        Me.tbConvertedSize.Size = New System.Drawing.Size(231, 20)
        Me.tbConvertedSize.TabIndex = 14
        '
        'lbSaveAs
        '
        Me.lbSaveAs.AutoSize = True
        Me.lbSaveAs.Location = New System.Drawing.Point(12, 418)
        Me.lbSaveAs.Name = "lbSaveAs"
        Me.lbSaveAs.Size = New System.Drawing.Size(49, 13)
        Me.lbSaveAs.TabIndex = 15
        Me.lbSaveAs.Text = "Save as:"
        '
        'rbC
        '
        Me.rbC.AutoSize = True
        Me.rbC.Checked = True
        Me.rbC.Location = New System.Drawing.Point(3, 3)
        Me.rbC.Name = "rbC"
        Me.rbC.Size = New System.Drawing.Size(34, 17)
        Me.rbC.TabIndex = 16
        Me.rbC.TabStop = True
        Me.rbC.Text = ".c"
        Me.rbC.UseVisualStyleBackColor = True
        '
        'rbRaw
        '
        Me.rbRaw.AutoSize = True
        Me.rbRaw.Location = New System.Drawing.Point(43, 3)
        Me.rbRaw.Name = "rbRaw"
        Me.rbRaw.Size = New System.Drawing.Size(45, 17)
        Me.rbRaw.TabIndex = 17
        Me.rbRaw.Text = ".raw"
        Me.rbRaw.UseVisualStyleBackColor = True
        '
        'lbArrayName
        '
        Me.lbArrayName.AutoSize = True
        Me.lbArrayName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbArrayName.Location = New System.Drawing.Point(12, 445)
        Me.lbArrayName.Name = "lbArrayName"
        Me.lbArrayName.Size = New System.Drawing.Size(65, 13)
        Me.lbArrayName.TabIndex = 18
        Me.lbArrayName.Text = "Array Name:"
        '
        'tbArrayName
        '
        Me.tbArrayName.Location = New System.Drawing.Point(101, 442)
        Me.tbArrayName.Name = "tbArrayName"
        Me.tbArrayName.Size = New System.Drawing.Size(231, 20)
        Me.tbArrayName.TabIndex = 19
        '
        'btAbort
        '
        Me.btAbort.Location = New System.Drawing.Point(344, 468)
        Me.btAbort.Name = "btAbort"
        Me.btAbort.Size = New System.Drawing.Size(81, 23)
        Me.btAbort.TabIndex = 20
        Me.btAbort.Text = "&Abort"
        Me.btAbort.UseVisualStyleBackColor = True
        Me.btAbort.Visible = False
        '
        'btQuit
        '
        Me.btQuit.Location = New System.Drawing.Point(344, 502)
        Me.btQuit.Name = "btQuit"
        Me.btQuit.Size = New System.Drawing.Size(81, 23)
        Me.btQuit.TabIndex = 21
        Me.btQuit.Text = "&Quit"
        Me.btQuit.UseVisualStyleBackColor = True
        '
        'lbProgress
        '
        Me.lbProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProgress.Location = New System.Drawing.Point(12, 502)
        Me.lbProgress.Name = "lbProgress"
        Me.lbProgress.Size = New System.Drawing.Size(49, 17)
        Me.lbProgress.TabIndex = 22
        Me.lbProgress.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbProgress.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbRaw)
        Me.Panel2.Controls.Add(Me.rbC)
        Me.Panel2.Location = New System.Drawing.Point(101, 413)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(231, 23)
        Me.Panel2.TabIndex = 28
        '
        'lbTargetBoard
        '
        Me.lbTargetBoard.AutoSize = True
        Me.lbTargetBoard.Location = New System.Drawing.Point(12, 473)
        Me.lbTargetBoard.Name = "lbTargetBoard"
        Me.lbTargetBoard.Size = New System.Drawing.Size(72, 13)
        Me.lbTargetBoard.TabIndex = 29
        Me.lbTargetBoard.Text = "Target Board:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbArduino)
        Me.Panel3.Controls.Add(Me.rbChipKit)
        Me.Panel3.Location = New System.Drawing.Point(101, 468)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(231, 23)
        Me.Panel3.TabIndex = 28
        '
        'rbArduino
        '
        Me.rbArduino.AutoSize = True
        Me.rbArduino.Checked = True
        Me.rbArduino.Location = New System.Drawing.Point(3, 3)
        Me.rbArduino.Name = "rbArduino"
        Me.rbArduino.Size = New System.Drawing.Size(61, 17)
        Me.rbArduino.TabIndex = 24
        Me.rbArduino.TabStop = True
        Me.rbArduino.Text = "Arduino"
        Me.rbArduino.UseVisualStyleBackColor = True
        '
        'rbChipKit
        '
        Me.rbChipKit.AutoSize = True
        Me.rbChipKit.Location = New System.Drawing.Point(70, 3)
        Me.rbChipKit.Name = "rbChipKit"
        Me.rbChipKit.Size = New System.Drawing.Size(62, 17)
        Me.rbChipKit.TabIndex = 25
        Me.rbChipKit.Text = "chipKIT"
        Me.rbChipKit.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 535)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lbTargetBoard)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lbProgress)
        Me.Controls.Add(Me.btQuit)
        Me.Controls.Add(Me.btAbort)
        Me.Controls.Add(Me.tbArrayName)
        Me.Controls.Add(Me.lbArrayName)
        Me.Controls.Add(Me.lbSaveAs)
        Me.Controls.Add(Me.tbConvertedSize)
        Me.Controls.Add(Me.lbConvertedSize)
        Me.Controls.Add(Me.tbPicSize)
        Me.Controls.Add(Me.lbFilename)
        Me.Controls.Add(Me.tbFilename)
        Me.Controls.Add(Me.pbProgress)
        Me.Controls.Add(Me.lbPicSize)
        Me.Controls.Add(Me.btSave)
        Me.Controls.Add(Me.btOpen)
        Me.Controls.Add(Me.pbMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.pbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbMain As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btOpen As System.Windows.Forms.Button
    Friend WithEvents btSave As System.Windows.Forms.Button
    Friend WithEvents lbPicSize As System.Windows.Forms.Label
    Friend WithEvents pbProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents dSaveC As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dSaveRaw As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tbFilename As System.Windows.Forms.TextBox
    Friend WithEvents lbFilename As System.Windows.Forms.Label
    Friend WithEvents tbPicSize As System.Windows.Forms.TextBox
    Friend WithEvents lbConvertedSize As System.Windows.Forms.Label
    Friend WithEvents tbConvertedSize As System.Windows.Forms.TextBox
    Friend WithEvents lbSaveAs As System.Windows.Forms.Label
    Friend WithEvents rbC As System.Windows.Forms.RadioButton
    Friend WithEvents rbRaw As System.Windows.Forms.RadioButton
    Friend WithEvents lbArrayName As System.Windows.Forms.Label
    Friend WithEvents tbArrayName As System.Windows.Forms.TextBox
    Friend WithEvents btAbort As System.Windows.Forms.Button
    Friend WithEvents btQuit As System.Windows.Forms.Button
    Friend WithEvents lbProgress As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lbTargetBoard As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbArduino As System.Windows.Forms.RadioButton
    Friend WithEvents rbChipKit As System.Windows.Forms.RadioButton

End Class
