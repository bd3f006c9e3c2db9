<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class MG_PlayerControls
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MG_PlayerControls))
        Me.btnPlay = New System.Windows.Forms.Button
        Me.tbSpeed = New System.Windows.Forms.TrackBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnStop = New System.Windows.Forms.Button
        Me.StepTimer = New System.Windows.Forms.Timer(Me.components)
        Me.chkOptionStop = New System.Windows.Forms.CheckBox
        CType(Me.tbSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPlay
        '
        Me.btnPlay.Image = CType(resources.GetObject("btnPlay.Image"), System.Drawing.Image)
        Me.btnPlay.Location = New System.Drawing.Point(8, 3)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(24, 24)
        Me.btnPlay.TabIndex = 1
        Me.btnPlay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnPlay, "Play")
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'tbSpeed
        '
        Me.tbSpeed.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbSpeed.AutoSize = False
        Me.tbSpeed.Location = New System.Drawing.Point(104, 0)
        Me.tbSpeed.Maximum = 20
        Me.tbSpeed.Name = "tbSpeed"
        Me.tbSpeed.Size = New System.Drawing.Size(608, 31)
        Me.tbSpeed.TabIndex = 3
        Me.tbSpeed.Value = 1
        '
        'btnStop
        '
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.Location = New System.Drawing.Point(39, 3)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(24, 24)
        Me.btnStop.TabIndex = 1
        Me.btnStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnStop, "Stop")
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'StepTimer
        '
        Me.StepTimer.Interval = 1000
        '
        'chkOptionStop
        '
        Me.chkOptionStop.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkOptionStop.Image = CType(resources.GetObject("chkOptionStop.Image"), System.Drawing.Image)
        Me.chkOptionStop.Location = New System.Drawing.Point(70, 3)
        Me.chkOptionStop.Name = "chkOptionStop"
        Me.chkOptionStop.Size = New System.Drawing.Size(24, 24)
        Me.chkOptionStop.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.chkOptionStop, "Option Stop")
        Me.chkOptionStop.UseVisualStyleBackColor = True
        '
        'MG_PlayerControls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkOptionStop)
        Me.Controls.Add(Me.tbSpeed)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnPlay)
        Me.MinimumSize = New System.Drawing.Size(100, 30)
        Me.Name = "MG_PlayerControls"
        Me.Size = New System.Drawing.Size(711, 30)
        CType(Me.tbSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents tbSpeed As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StepTimer As System.Windows.Forms.Timer
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents chkOptionStop As System.Windows.Forms.CheckBox

End Class
