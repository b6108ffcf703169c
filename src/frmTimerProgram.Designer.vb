<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimerProgram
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimerProgram))
        Me.mnuBeep = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSound = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblLap = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.btnLap = New System.Windows.Forms.Button()
        Me.btnStartStop = New System.Windows.Forms.Button()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.tmrStopwatch = New System.Windows.Forms.Timer(Me.components)
        Me.mnuTimerProgram = New System.Windows.Forms.MenuStrip()
        Me.btnResetTimer = New System.Windows.Forms.Button()
        Me.mnuTimerProgram.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuBeep
        '
        Me.mnuBeep.CheckOnClick = True
        Me.mnuBeep.Name = "mnuBeep"
        Me.mnuBeep.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.mnuBeep.Size = New System.Drawing.Size(152, 22)
        Me.mnuBeep.Text = "Beep"
        '
        'mnuSound
        '
        Me.mnuSound.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBeep})
        Me.mnuSound.Name = "mnuSound"
        Me.mnuSound.Size = New System.Drawing.Size(53, 20)
        Me.mnuSound.Text = "Sound"
        '
        'lblLap
        '
        Me.lblLap.BackColor = System.Drawing.Color.White
        Me.lblLap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLap.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLap.Location = New System.Drawing.Point(107, 198)
        Me.lblLap.Name = "lblLap"
        Me.lblLap.Size = New System.Drawing.Size(117, 23)
        Me.lblLap.TabIndex = 10
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.White
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.Location = New System.Drawing.Point(107, 147)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(117, 23)
        Me.lblTime.TabIndex = 9
        Me.lblTime.Text = "00:00:00.0"
        '
        'btnLap
        '
        Me.btnLap.Enabled = False
        Me.btnLap.Font = New System.Drawing.Font("Comic Sans MS", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLap.Location = New System.Drawing.Point(19, 193)
        Me.btnLap.Name = "btnLap"
        Me.btnLap.Size = New System.Drawing.Size(72, 32)
        Me.btnLap.TabIndex = 8
        Me.btnLap.Text = "Lap"
        Me.btnLap.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLap.UseVisualStyleBackColor = True
        '
        'btnStartStop
        '
        Me.btnStartStop.Font = New System.Drawing.Font("Comic Sans MS", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartStop.Location = New System.Drawing.Point(19, 142)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(72, 32)
        Me.btnStartStop.TabIndex = 7
        Me.btnStartStop.Text = "Start"
        Me.btnStartStop.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStartStop.UseVisualStyleBackColor = True
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(134, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "File"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Yellow
        Me.lblTitle.Location = New System.Drawing.Point(2, 27)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(223, 106)
        Me.lblTitle.TabIndex = 6
        Me.lblTitle.Text = " Welvavel's Awesome              Timer            Program"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tmrStopwatch
        '
        '
        'mnuTimerProgram
        '
        Me.mnuTimerProgram.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSound})
        Me.mnuTimerProgram.Location = New System.Drawing.Point(0, 0)
        Me.mnuTimerProgram.Name = "mnuTimerProgram"
        Me.mnuTimerProgram.Size = New System.Drawing.Size(243, 24)
        Me.mnuTimerProgram.TabIndex = 11
        Me.mnuTimerProgram.Text = "MenuStrip1"
        '
        'btnResetTimer
        '
        Me.btnResetTimer.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetTimer.Location = New System.Drawing.Point(25, 77)
        Me.btnResetTimer.Name = "btnResetTimer"
        Me.btnResetTimer.Size = New System.Drawing.Size(60, 42)
        Me.btnResetTimer.TabIndex = 12
        Me.btnResetTimer.Text = "Reset Timer"
        Me.btnResetTimer.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnResetTimer.UseVisualStyleBackColor = True
        '
        'frmTimerProgram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Fuchsia
        Me.ClientSize = New System.Drawing.Size(243, 243)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnResetTimer)
        Me.Controls.Add(Me.lblLap)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.btnLap)
        Me.Controls.Add(Me.btnStartStop)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.mnuTimerProgram)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTimerProgram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welvavel's Awesome Timer Program"
        Me.mnuTimerProgram.ResumeLayout(False)
        Me.mnuTimerProgram.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuBeep As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSound As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLap As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents btnLap As System.Windows.Forms.Button
    Friend WithEvents btnStartStop As System.Windows.Forms.Button
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tmrStopwatch As System.Windows.Forms.Timer
    Friend WithEvents mnuTimerProgram As System.Windows.Forms.MenuStrip
    Friend WithEvents btnResetTimer As System.Windows.Forms.Button

End Class
