<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dictate
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButPlay = New System.Windows.Forms.Button()
        Me.ButFF = New System.Windows.Forms.Button()
        Me.ButREV = New System.Windows.Forms.Button()
        Me.LC = New System.Windows.Forms.TextBox()
        Me.RC = New System.Windows.Forms.TextBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButPlay
        '
        Me.ButPlay.BackColor = System.Drawing.Color.DimGray
        Me.ButPlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButPlay.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButPlay.ForeColor = System.Drawing.Color.White
        Me.ButPlay.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ButPlay.Location = New System.Drawing.Point(78, 3)
        Me.ButPlay.Name = "ButPlay"
        Me.ButPlay.Size = New System.Drawing.Size(51, 21)
        Me.ButPlay.TabIndex = 25
        Me.ButPlay.Text = "PLAY"
        Me.ButPlay.UseVisualStyleBackColor = False
        '
        'ButFF
        '
        Me.ButFF.BackColor = System.Drawing.Color.DimGray
        Me.ButFF.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButFF.ForeColor = System.Drawing.Color.White
        Me.ButFF.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ButFF.Location = New System.Drawing.Point(129, 3)
        Me.ButFF.Name = "ButFF"
        Me.ButFF.Size = New System.Drawing.Size(51, 21)
        Me.ButFF.TabIndex = 27
        Me.ButFF.Text = "FF"
        Me.ButFF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ButFF.UseVisualStyleBackColor = False
        '
        'ButREV
        '
        Me.ButREV.BackColor = System.Drawing.Color.DimGray
        Me.ButREV.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButREV.ForeColor = System.Drawing.Color.White
        Me.ButREV.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ButREV.Location = New System.Drawing.Point(27, 3)
        Me.ButREV.Name = "ButREV"
        Me.ButREV.Size = New System.Drawing.Size(51, 21)
        Me.ButREV.TabIndex = 26
        Me.ButREV.Text = "RW"
        Me.ButREV.UseVisualStyleBackColor = False
        '
        'LC
        '
        Me.LC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LC.BackColor = System.Drawing.Color.Gray
        Me.LC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LC.Location = New System.Drawing.Point(3, 3)
        Me.LC.MaximumSize = New System.Drawing.Size(20, 20)
        Me.LC.MinimumSize = New System.Drawing.Size(20, 20)
        Me.LC.Name = "LC"
        Me.LC.Size = New System.Drawing.Size(20, 20)
        Me.LC.TabIndex = 426
        Me.LC.Text = "L"
        Me.LC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LC.WordWrap = False
        '
        'RC
        '
        Me.RC.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RC.BackColor = System.Drawing.Color.Gray
        Me.RC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RC.Location = New System.Drawing.Point(183, 3)
        Me.RC.MaximumSize = New System.Drawing.Size(20, 20)
        Me.RC.MinimumSize = New System.Drawing.Size(20, 20)
        Me.RC.Name = "RC"
        Me.RC.Size = New System.Drawing.Size(20, 20)
        Me.RC.TabIndex = 472
        Me.RC.Text = "R"
        Me.RC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RC.WordWrap = False
        '
        'TrackBar1
        '
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.Location = New System.Drawing.Point(3, 58)
        Me.TrackBar1.Maximum = 100
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(200, 31)
        Me.TrackBar1.TabIndex = 473
        Me.TrackBar1.TickFrequency = 100
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        '
        'TrackBar2
        '
        Me.TrackBar2.AutoSize = False
        Me.TrackBar2.Location = New System.Drawing.Point(3, 24)
        Me.TrackBar2.Maximum = 100
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(200, 43)
        Me.TrackBar2.TabIndex = 474
        Me.TrackBar2.TickFrequency = 5
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Dictate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(207, 106)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.RC)
        Me.Controls.Add(Me.LC)
        Me.Controls.Add(Me.ButFF)
        Me.Controls.Add(Me.ButREV)
        Me.Controls.Add(Me.ButPlay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Dictate"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Transcription"
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButPlay As System.Windows.Forms.Button
    Friend WithEvents ButFF As System.Windows.Forms.Button
    Friend WithEvents ButREV As System.Windows.Forms.Button
    Friend WithEvents LC As System.Windows.Forms.TextBox
    Friend WithEvents RC As System.Windows.Forms.TextBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
End Class
