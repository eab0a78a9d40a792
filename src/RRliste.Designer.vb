<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RRliste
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RRliste))
        Me.MisCal = New System.Windows.Forms.ListView
        Me.Recall01 = New System.Windows.Forms.Button
        Me.Recall03 = New System.Windows.Forms.Button
        Me.Recall02 = New System.Windows.Forms.Button
        Me.Recall05 = New System.Windows.Forms.Button
        Me.Recall06 = New System.Windows.Forms.Button
        Me.Recall04 = New System.Windows.Forms.Button
        Me.Recall08 = New System.Windows.Forms.Button
        Me.Recall09 = New System.Windows.Forms.Button
        Me.Recall07 = New System.Windows.Forms.Button
        Me.Recall11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Recall10 = New System.Windows.Forms.Button
        Me.Recall14 = New System.Windows.Forms.Button
        Me.Recall15 = New System.Windows.Forms.Button
        Me.Recall13 = New System.Windows.Forms.Button
        Me.Recall17 = New System.Windows.Forms.Button
        Me.Recall18 = New System.Windows.Forms.Button
        Me.Recall16 = New System.Windows.Forms.Button
        Me.Recall20 = New System.Windows.Forms.Button
        Me.Recall19 = New System.Windows.Forms.Button
        Me.ok20 = New System.Windows.Forms.Button
        Me.ok19 = New System.Windows.Forms.Button
        Me.ok17 = New System.Windows.Forms.Button
        Me.ok18 = New System.Windows.Forms.Button
        Me.ok16 = New System.Windows.Forms.Button
        Me.ok14 = New System.Windows.Forms.Button
        Me.ok15 = New System.Windows.Forms.Button
        Me.ok13 = New System.Windows.Forms.Button
        Me.ok11 = New System.Windows.Forms.Button
        Me.ok12 = New System.Windows.Forms.Button
        Me.ok10 = New System.Windows.Forms.Button
        Me.ok08 = New System.Windows.Forms.Button
        Me.ok09 = New System.Windows.Forms.Button
        Me.ok07 = New System.Windows.Forms.Button
        Me.ok05 = New System.Windows.Forms.Button
        Me.ok06 = New System.Windows.Forms.Button
        Me.ok04 = New System.Windows.Forms.Button
        Me.ok02 = New System.Windows.Forms.Button
        Me.ok03 = New System.Windows.Forms.Button
        Me.ok01 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RRlisteUeberschrift = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Ueberschrift = New System.Windows.Forms.Label
        CType(Me.RRlisteUeberschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MisCal
        '
        Me.MisCal.AutoArrange = False
        Me.MisCal.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.MisCal.BackgroundImageTiled = True
        Me.MisCal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MisCal.ForeColor = System.Drawing.Color.White
        Me.MisCal.GridLines = True
        Me.MisCal.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MisCal.Location = New System.Drawing.Point(5, 36)
        Me.MisCal.MultiSelect = False
        Me.MisCal.Name = "MisCal"
        Me.MisCal.Scrollable = False
        Me.MisCal.Size = New System.Drawing.Size(500, 357)
        Me.MisCal.TabIndex = 0
        Me.MisCal.UseCompatibleStateImageBehavior = False
        Me.MisCal.View = System.Windows.Forms.View.Details
        '
        'Recall01
        '
        Me.Recall01.BackgroundImage = My.Resources.Resources.Outgoing
        Me.Recall01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Recall01.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall01.Location = New System.Drawing.Point(0, 54)
        Me.Recall01.Name = "Recall01"
        Me.Recall01.Size = New System.Drawing.Size(35, 16)
        Me.Recall01.TabIndex = 1
        Me.Recall01.UseVisualStyleBackColor = True
        Me.Recall01.Visible = False
        '
        'Recall03
        '
        Me.Recall03.BackgroundImage = CType(resources.GetObject("Recall03.BackgroundImage"), System.Drawing.Image)
        Me.Recall03.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall03.Location = New System.Drawing.Point(0, 88)
        Me.Recall03.Name = "Recall03"
        Me.Recall03.Size = New System.Drawing.Size(35, 16)
        Me.Recall03.TabIndex = 3
        Me.Recall03.UseVisualStyleBackColor = True
        Me.Recall03.Visible = False
        '
        'Recall02
        '
        Me.Recall02.BackgroundImage = CType(resources.GetObject("Recall02.BackgroundImage"), System.Drawing.Image)
        Me.Recall02.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall02.Location = New System.Drawing.Point(0, 71)
        Me.Recall02.Name = "Recall02"
        Me.Recall02.Size = New System.Drawing.Size(35, 16)
        Me.Recall02.TabIndex = 2
        Me.Recall02.UseVisualStyleBackColor = True
        Me.Recall02.Visible = False
        '
        'Recall05
        '
        Me.Recall05.BackgroundImage = CType(resources.GetObject("Recall05.BackgroundImage"), System.Drawing.Image)
        Me.Recall05.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall05.Location = New System.Drawing.Point(0, 122)
        Me.Recall05.Name = "Recall05"
        Me.Recall05.Size = New System.Drawing.Size(35, 16)
        Me.Recall05.TabIndex = 5
        Me.Recall05.UseVisualStyleBackColor = True
        Me.Recall05.Visible = False
        '
        'Recall06
        '
        Me.Recall06.BackgroundImage = CType(resources.GetObject("Recall06.BackgroundImage"), System.Drawing.Image)
        Me.Recall06.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall06.Location = New System.Drawing.Point(0, 139)
        Me.Recall06.Name = "Recall06"
        Me.Recall06.Size = New System.Drawing.Size(35, 16)
        Me.Recall06.TabIndex = 6
        Me.Recall06.UseVisualStyleBackColor = True
        Me.Recall06.Visible = False
        '
        'Recall04
        '
        Me.Recall04.BackgroundImage = CType(resources.GetObject("Recall04.BackgroundImage"), System.Drawing.Image)
        Me.Recall04.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall04.Location = New System.Drawing.Point(0, 105)
        Me.Recall04.Name = "Recall04"
        Me.Recall04.Size = New System.Drawing.Size(35, 16)
        Me.Recall04.TabIndex = 4
        Me.Recall04.UseVisualStyleBackColor = True
        Me.Recall04.Visible = False
        '
        'Recall08
        '
        Me.Recall08.BackgroundImage = CType(resources.GetObject("Recall08.BackgroundImage"), System.Drawing.Image)
        Me.Recall08.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall08.Location = New System.Drawing.Point(0, 173)
        Me.Recall08.Name = "Recall08"
        Me.Recall08.Size = New System.Drawing.Size(35, 16)
        Me.Recall08.TabIndex = 8
        Me.Recall08.UseVisualStyleBackColor = True
        Me.Recall08.Visible = False
        '
        'Recall09
        '
        Me.Recall09.BackgroundImage = CType(resources.GetObject("Recall09.BackgroundImage"), System.Drawing.Image)
        Me.Recall09.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall09.Location = New System.Drawing.Point(0, 190)
        Me.Recall09.Name = "Recall09"
        Me.Recall09.Size = New System.Drawing.Size(35, 16)
        Me.Recall09.TabIndex = 9
        Me.Recall09.UseVisualStyleBackColor = True
        Me.Recall09.Visible = False
        '
        'Recall07
        '
        Me.Recall07.BackgroundImage = CType(resources.GetObject("Recall07.BackgroundImage"), System.Drawing.Image)
        Me.Recall07.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall07.Location = New System.Drawing.Point(0, 156)
        Me.Recall07.Name = "Recall07"
        Me.Recall07.Size = New System.Drawing.Size(35, 16)
        Me.Recall07.TabIndex = 7
        Me.Recall07.UseVisualStyleBackColor = True
        Me.Recall07.Visible = False
        '
        'Recall11
        '
        Me.Recall11.BackgroundImage = CType(resources.GetObject("Recall11.BackgroundImage"), System.Drawing.Image)
        Me.Recall11.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall11.Location = New System.Drawing.Point(0, 224)
        Me.Recall11.Name = "Recall11"
        Me.Recall11.Size = New System.Drawing.Size(35, 16)
        Me.Recall11.TabIndex = 11
        Me.Recall11.UseVisualStyleBackColor = True
        Me.Recall11.Visible = False
        '
        'Button12
        '
        Me.Button12.BackgroundImage = CType(resources.GetObject("Button12.BackgroundImage"), System.Drawing.Image)
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(0, 241)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(35, 16)
        Me.Button12.TabIndex = 12
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Visible = False
        '
        'Recall10
        '
        Me.Recall10.BackgroundImage = CType(resources.GetObject("Recall10.BackgroundImage"), System.Drawing.Image)
        Me.Recall10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall10.Location = New System.Drawing.Point(0, 207)
        Me.Recall10.Name = "Recall10"
        Me.Recall10.Size = New System.Drawing.Size(35, 16)
        Me.Recall10.TabIndex = 10
        Me.Recall10.UseVisualStyleBackColor = True
        Me.Recall10.Visible = False
        '
        'Recall14
        '
        Me.Recall14.BackgroundImage = CType(resources.GetObject("Recall14.BackgroundImage"), System.Drawing.Image)
        Me.Recall14.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall14.Location = New System.Drawing.Point(0, 275)
        Me.Recall14.Name = "Recall14"
        Me.Recall14.Size = New System.Drawing.Size(35, 16)
        Me.Recall14.TabIndex = 14
        Me.Recall14.UseVisualStyleBackColor = True
        Me.Recall14.Visible = False
        '
        'Recall15
        '
        Me.Recall15.BackgroundImage = CType(resources.GetObject("Recall15.BackgroundImage"), System.Drawing.Image)
        Me.Recall15.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall15.Location = New System.Drawing.Point(0, 292)
        Me.Recall15.Name = "Recall15"
        Me.Recall15.Size = New System.Drawing.Size(35, 16)
        Me.Recall15.TabIndex = 15
        Me.Recall15.UseVisualStyleBackColor = True
        Me.Recall15.Visible = False
        '
        'Recall13
        '
        Me.Recall13.BackgroundImage = CType(resources.GetObject("Recall13.BackgroundImage"), System.Drawing.Image)
        Me.Recall13.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall13.Location = New System.Drawing.Point(0, 258)
        Me.Recall13.Name = "Recall13"
        Me.Recall13.Size = New System.Drawing.Size(35, 16)
        Me.Recall13.TabIndex = 13
        Me.Recall13.UseVisualStyleBackColor = True
        Me.Recall13.Visible = False
        '
        'Recall17
        '
        Me.Recall17.BackgroundImage = CType(resources.GetObject("Recall17.BackgroundImage"), System.Drawing.Image)
        Me.Recall17.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall17.Location = New System.Drawing.Point(0, 326)
        Me.Recall17.Name = "Recall17"
        Me.Recall17.Size = New System.Drawing.Size(35, 16)
        Me.Recall17.TabIndex = 17
        Me.Recall17.UseVisualStyleBackColor = True
        Me.Recall17.Visible = False
        '
        'Recall18
        '
        Me.Recall18.BackgroundImage = CType(resources.GetObject("Recall18.BackgroundImage"), System.Drawing.Image)
        Me.Recall18.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall18.Location = New System.Drawing.Point(0, 343)
        Me.Recall18.Name = "Recall18"
        Me.Recall18.Size = New System.Drawing.Size(35, 16)
        Me.Recall18.TabIndex = 18
        Me.Recall18.UseVisualStyleBackColor = True
        Me.Recall18.Visible = False
        '
        'Recall16
        '
        Me.Recall16.BackgroundImage = My.Resources.Resources.Outgoing
        Me.Recall16.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall16.Location = New System.Drawing.Point(0, 309)
        Me.Recall16.Name = "Recall16"
        Me.Recall16.Size = New System.Drawing.Size(35, 16)
        Me.Recall16.TabIndex = 16
        Me.Recall16.UseVisualStyleBackColor = True
        Me.Recall16.Visible = False
        '
        'Recall20
        '
        Me.Recall20.BackgroundImage = CType(resources.GetObject("Recall20.BackgroundImage"), System.Drawing.Image)
        Me.Recall20.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall20.Location = New System.Drawing.Point(0, 377)
        Me.Recall20.Name = "Recall20"
        Me.Recall20.Size = New System.Drawing.Size(35, 16)
        Me.Recall20.TabIndex = 20
        Me.Recall20.UseVisualStyleBackColor = True
        Me.Recall20.Visible = False
        '
        'Recall19
        '
        Me.Recall19.BackgroundImage = CType(resources.GetObject("Recall19.BackgroundImage"), System.Drawing.Image)
        Me.Recall19.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Recall19.Location = New System.Drawing.Point(0, 360)
        Me.Recall19.Name = "Recall19"
        Me.Recall19.Size = New System.Drawing.Size(35, 16)
        Me.Recall19.TabIndex = 19
        Me.Recall19.UseVisualStyleBackColor = True
        Me.Recall19.Visible = False
        '
        'ok20
        '
        Me.ok20.BackColor = System.Drawing.SystemColors.Control
        Me.ok20.BackgroundImage = CType(resources.GetObject("ok20.BackgroundImage"), System.Drawing.Image)
        Me.ok20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok20.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok20.Location = New System.Drawing.Point(509, 377)
        Me.ok20.Name = "ok20"
        Me.ok20.Size = New System.Drawing.Size(20, 16)
        Me.ok20.TabIndex = 40
        Me.ok20.UseVisualStyleBackColor = False
        '
        'ok19
        '
        Me.ok19.BackColor = System.Drawing.SystemColors.Control
        Me.ok19.BackgroundImage = CType(resources.GetObject("ok19.BackgroundImage"), System.Drawing.Image)
        Me.ok19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok19.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok19.Location = New System.Drawing.Point(509, 360)
        Me.ok19.Name = "ok19"
        Me.ok19.Size = New System.Drawing.Size(20, 16)
        Me.ok19.TabIndex = 39
        Me.ok19.UseVisualStyleBackColor = False
        '
        'ok17
        '
        Me.ok17.BackColor = System.Drawing.SystemColors.Control
        Me.ok17.BackgroundImage = CType(resources.GetObject("ok17.BackgroundImage"), System.Drawing.Image)
        Me.ok17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok17.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok17.Location = New System.Drawing.Point(509, 326)
        Me.ok17.Name = "ok17"
        Me.ok17.Size = New System.Drawing.Size(20, 16)
        Me.ok17.TabIndex = 37
        Me.ok17.UseVisualStyleBackColor = False
        '
        'ok18
        '
        Me.ok18.BackColor = System.Drawing.SystemColors.Control
        Me.ok18.BackgroundImage = CType(resources.GetObject("ok18.BackgroundImage"), System.Drawing.Image)
        Me.ok18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok18.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok18.Location = New System.Drawing.Point(509, 343)
        Me.ok18.Name = "ok18"
        Me.ok18.Size = New System.Drawing.Size(20, 16)
        Me.ok18.TabIndex = 38
        Me.ok18.UseVisualStyleBackColor = False
        '
        'ok16
        '
        Me.ok16.BackColor = System.Drawing.SystemColors.Control
        Me.ok16.BackgroundImage = CType(resources.GetObject("ok16.BackgroundImage"), System.Drawing.Image)
        Me.ok16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok16.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok16.Location = New System.Drawing.Point(509, 309)
        Me.ok16.Name = "ok16"
        Me.ok16.Size = New System.Drawing.Size(20, 16)
        Me.ok16.TabIndex = 36
        Me.ok16.UseVisualStyleBackColor = False
        '
        'ok14
        '
        Me.ok14.BackColor = System.Drawing.SystemColors.Control
        Me.ok14.BackgroundImage = CType(resources.GetObject("ok14.BackgroundImage"), System.Drawing.Image)
        Me.ok14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok14.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok14.Location = New System.Drawing.Point(509, 275)
        Me.ok14.Name = "ok14"
        Me.ok14.Size = New System.Drawing.Size(20, 16)
        Me.ok14.TabIndex = 34
        Me.ok14.UseVisualStyleBackColor = False
        '
        'ok15
        '
        Me.ok15.BackColor = System.Drawing.SystemColors.Control
        Me.ok15.BackgroundImage = CType(resources.GetObject("ok15.BackgroundImage"), System.Drawing.Image)
        Me.ok15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok15.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok15.Location = New System.Drawing.Point(509, 292)
        Me.ok15.Name = "ok15"
        Me.ok15.Size = New System.Drawing.Size(20, 16)
        Me.ok15.TabIndex = 35
        Me.ok15.UseVisualStyleBackColor = False
        '
        'ok13
        '
        Me.ok13.BackColor = System.Drawing.SystemColors.Control
        Me.ok13.BackgroundImage = CType(resources.GetObject("ok13.BackgroundImage"), System.Drawing.Image)
        Me.ok13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok13.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok13.Location = New System.Drawing.Point(509, 258)
        Me.ok13.Name = "ok13"
        Me.ok13.Size = New System.Drawing.Size(20, 16)
        Me.ok13.TabIndex = 33
        Me.ok13.UseVisualStyleBackColor = False
        '
        'ok11
        '
        Me.ok11.BackColor = System.Drawing.SystemColors.Control
        Me.ok11.BackgroundImage = CType(resources.GetObject("ok11.BackgroundImage"), System.Drawing.Image)
        Me.ok11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok11.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok11.Location = New System.Drawing.Point(509, 224)
        Me.ok11.Name = "ok11"
        Me.ok11.Size = New System.Drawing.Size(20, 16)
        Me.ok11.TabIndex = 31
        Me.ok11.UseVisualStyleBackColor = False
        '
        'ok12
        '
        Me.ok12.BackColor = System.Drawing.SystemColors.Control
        Me.ok12.BackgroundImage = CType(resources.GetObject("ok12.BackgroundImage"), System.Drawing.Image)
        Me.ok12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok12.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok12.Location = New System.Drawing.Point(509, 241)
        Me.ok12.Name = "ok12"
        Me.ok12.Size = New System.Drawing.Size(20, 16)
        Me.ok12.TabIndex = 32
        Me.ok12.UseVisualStyleBackColor = False
        '
        'ok10
        '
        Me.ok10.BackColor = System.Drawing.SystemColors.Control
        Me.ok10.BackgroundImage = CType(resources.GetObject("ok10.BackgroundImage"), System.Drawing.Image)
        Me.ok10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok10.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok10.Location = New System.Drawing.Point(509, 207)
        Me.ok10.Name = "ok10"
        Me.ok10.Size = New System.Drawing.Size(20, 16)
        Me.ok10.TabIndex = 30
        Me.ok10.UseVisualStyleBackColor = False
        '
        'ok08
        '
        Me.ok08.BackColor = System.Drawing.SystemColors.Control
        Me.ok08.BackgroundImage = CType(resources.GetObject("ok08.BackgroundImage"), System.Drawing.Image)
        Me.ok08.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok08.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok08.Location = New System.Drawing.Point(509, 173)
        Me.ok08.Name = "ok08"
        Me.ok08.Size = New System.Drawing.Size(20, 16)
        Me.ok08.TabIndex = 28
        Me.ok08.UseVisualStyleBackColor = False
        '
        'ok09
        '
        Me.ok09.BackColor = System.Drawing.SystemColors.Control
        Me.ok09.BackgroundImage = CType(resources.GetObject("ok09.BackgroundImage"), System.Drawing.Image)
        Me.ok09.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok09.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok09.Location = New System.Drawing.Point(509, 190)
        Me.ok09.Name = "ok09"
        Me.ok09.Size = New System.Drawing.Size(20, 16)
        Me.ok09.TabIndex = 29
        Me.ok09.UseVisualStyleBackColor = False
        '
        'ok07
        '
        Me.ok07.BackColor = System.Drawing.SystemColors.Control
        Me.ok07.BackgroundImage = CType(resources.GetObject("ok07.BackgroundImage"), System.Drawing.Image)
        Me.ok07.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok07.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok07.Location = New System.Drawing.Point(509, 156)
        Me.ok07.Name = "ok07"
        Me.ok07.Size = New System.Drawing.Size(20, 16)
        Me.ok07.TabIndex = 27
        Me.ok07.UseVisualStyleBackColor = False
        '
        'ok05
        '
        Me.ok05.BackColor = System.Drawing.SystemColors.Control
        Me.ok05.BackgroundImage = CType(resources.GetObject("ok05.BackgroundImage"), System.Drawing.Image)
        Me.ok05.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok05.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok05.Location = New System.Drawing.Point(509, 122)
        Me.ok05.Name = "ok05"
        Me.ok05.Size = New System.Drawing.Size(20, 16)
        Me.ok05.TabIndex = 25
        Me.ok05.UseVisualStyleBackColor = False
        '
        'ok06
        '
        Me.ok06.BackColor = System.Drawing.SystemColors.Control
        Me.ok06.BackgroundImage = CType(resources.GetObject("ok06.BackgroundImage"), System.Drawing.Image)
        Me.ok06.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok06.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok06.Location = New System.Drawing.Point(509, 139)
        Me.ok06.Name = "ok06"
        Me.ok06.Size = New System.Drawing.Size(20, 16)
        Me.ok06.TabIndex = 26
        Me.ok06.UseVisualStyleBackColor = False
        '
        'ok04
        '
        Me.ok04.BackColor = System.Drawing.SystemColors.Control
        Me.ok04.BackgroundImage = CType(resources.GetObject("ok04.BackgroundImage"), System.Drawing.Image)
        Me.ok04.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok04.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok04.Location = New System.Drawing.Point(509, 105)
        Me.ok04.Name = "ok04"
        Me.ok04.Size = New System.Drawing.Size(20, 16)
        Me.ok04.TabIndex = 24
        Me.ok04.UseVisualStyleBackColor = False
        '
        'ok02
        '
        Me.ok02.BackColor = System.Drawing.SystemColors.Control
        Me.ok02.BackgroundImage = My.Resources.Resources.NoX
        Me.ok02.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok02.Location = New System.Drawing.Point(509, 71)
        Me.ok02.Name = "ok02"
        Me.ok02.Size = New System.Drawing.Size(20, 16)
        Me.ok02.TabIndex = 22
        Me.ok02.UseVisualStyleBackColor = False
        '
        'ok03
        '
        Me.ok03.BackColor = System.Drawing.SystemColors.Control
        Me.ok03.BackgroundImage = CType(resources.GetObject("ok03.BackgroundImage"), System.Drawing.Image)
        Me.ok03.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok03.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok03.Location = New System.Drawing.Point(509, 88)
        Me.ok03.Name = "ok03"
        Me.ok03.Size = New System.Drawing.Size(20, 16)
        Me.ok03.TabIndex = 23
        Me.ok03.UseVisualStyleBackColor = False
        '
        'ok01
        '
        Me.ok01.BackColor = System.Drawing.SystemColors.Control
        Me.ok01.BackgroundImage = My.Resources.Resources.NoX
        Me.ok01.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ok01.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ok01.Location = New System.Drawing.Point(509, 54)
        Me.ok01.Name = "ok01"
        Me.ok01.Size = New System.Drawing.Size(20, 16)
        Me.ok01.TabIndex = 21
        Me.ok01.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'RRlisteUeberschrift
        '
        Me.RRlisteUeberschrift.InitialImage = Nothing
        Me.RRlisteUeberschrift.Location = New System.Drawing.Point(0, 0)
        Me.RRlisteUeberschrift.Name = "RRlisteUeberschrift"
        Me.RRlisteUeberschrift.Size = New System.Drawing.Size(536, 30)
        Me.RRlisteUeberschrift.TabIndex = 181
        Me.RRlisteUeberschrift.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.ICMpng
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(5, 5)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(25, 20)
        Me.PictureBox3.TabIndex = 182
        Me.PictureBox3.TabStop = False
        '
        'Ueberschrift
        '
        Me.Ueberschrift.BackColor = System.Drawing.Color.Transparent
        Me.Ueberschrift.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ueberschrift.ForeColor = System.Drawing.Color.White
        Me.Ueberschrift.Location = New System.Drawing.Point(38, 0)
        Me.Ueberschrift.Name = "Ueberschrift"
        Me.Ueberschrift.Size = New System.Drawing.Size(486, 30)
        Me.Ueberschrift.TabIndex = 183
        Me.Ueberschrift.Text = "iQM Missed Calls"
        Me.Ueberschrift.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RRliste
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(536, 407)
        Me.Controls.Add(Me.Ueberschrift)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.RRlisteUeberschrift)
        Me.Controls.Add(Me.ok20)
        Me.Controls.Add(Me.ok19)
        Me.Controls.Add(Me.ok17)
        Me.Controls.Add(Me.ok18)
        Me.Controls.Add(Me.ok16)
        Me.Controls.Add(Me.ok14)
        Me.Controls.Add(Me.ok15)
        Me.Controls.Add(Me.ok13)
        Me.Controls.Add(Me.ok11)
        Me.Controls.Add(Me.ok12)
        Me.Controls.Add(Me.ok10)
        Me.Controls.Add(Me.ok08)
        Me.Controls.Add(Me.ok09)
        Me.Controls.Add(Me.ok07)
        Me.Controls.Add(Me.ok05)
        Me.Controls.Add(Me.ok06)
        Me.Controls.Add(Me.ok04)
        Me.Controls.Add(Me.ok02)
        Me.Controls.Add(Me.ok03)
        Me.Controls.Add(Me.ok01)
        Me.Controls.Add(Me.Recall20)
        Me.Controls.Add(Me.Recall19)
        Me.Controls.Add(Me.Recall17)
        Me.Controls.Add(Me.Recall18)
        Me.Controls.Add(Me.Recall16)
        Me.Controls.Add(Me.Recall14)
        Me.Controls.Add(Me.Recall15)
        Me.Controls.Add(Me.Recall13)
        Me.Controls.Add(Me.Recall11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Recall10)
        Me.Controls.Add(Me.Recall08)
        Me.Controls.Add(Me.Recall09)
        Me.Controls.Add(Me.Recall07)
        Me.Controls.Add(Me.Recall05)
        Me.Controls.Add(Me.Recall06)
        Me.Controls.Add(Me.Recall04)
        Me.Controls.Add(Me.Recall02)
        Me.Controls.Add(Me.Recall03)
        Me.Controls.Add(Me.Recall01)
        Me.Controls.Add(Me.MisCal)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RRliste"
        Me.Text = "iQM Recall List"
        CType(Me.RRlisteUeberschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MisCal As System.Windows.Forms.ListView
    Friend WithEvents Recall01 As System.Windows.Forms.Button
    Friend WithEvents Recall03 As System.Windows.Forms.Button
    Friend WithEvents Recall02 As System.Windows.Forms.Button
    Friend WithEvents Recall05 As System.Windows.Forms.Button
    Friend WithEvents Recall06 As System.Windows.Forms.Button
    Friend WithEvents Recall04 As System.Windows.Forms.Button
    Friend WithEvents Recall08 As System.Windows.Forms.Button
    Friend WithEvents Recall09 As System.Windows.Forms.Button
    Friend WithEvents Recall07 As System.Windows.Forms.Button
    Friend WithEvents Recall11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Recall10 As System.Windows.Forms.Button
    Friend WithEvents Recall14 As System.Windows.Forms.Button
    Friend WithEvents Recall15 As System.Windows.Forms.Button
    Friend WithEvents Recall13 As System.Windows.Forms.Button
    Friend WithEvents Recall17 As System.Windows.Forms.Button
    Friend WithEvents Recall18 As System.Windows.Forms.Button
    Friend WithEvents Recall16 As System.Windows.Forms.Button
    Friend WithEvents Recall20 As System.Windows.Forms.Button
    Friend WithEvents Recall19 As System.Windows.Forms.Button
    Friend WithEvents ok20 As System.Windows.Forms.Button
    Friend WithEvents ok19 As System.Windows.Forms.Button
    Friend WithEvents ok17 As System.Windows.Forms.Button
    Friend WithEvents ok18 As System.Windows.Forms.Button
    Friend WithEvents ok16 As System.Windows.Forms.Button
    Friend WithEvents ok14 As System.Windows.Forms.Button
    Friend WithEvents ok15 As System.Windows.Forms.Button
    Friend WithEvents ok13 As System.Windows.Forms.Button
    Friend WithEvents ok11 As System.Windows.Forms.Button
    Friend WithEvents ok12 As System.Windows.Forms.Button
    Friend WithEvents ok10 As System.Windows.Forms.Button
    Friend WithEvents ok08 As System.Windows.Forms.Button
    Friend WithEvents ok09 As System.Windows.Forms.Button
    Friend WithEvents ok07 As System.Windows.Forms.Button
    Friend WithEvents ok05 As System.Windows.Forms.Button
    Friend WithEvents ok06 As System.Windows.Forms.Button
    Friend WithEvents ok04 As System.Windows.Forms.Button
    Friend WithEvents ok02 As System.Windows.Forms.Button
    Friend WithEvents ok03 As System.Windows.Forms.Button
    Friend WithEvents ok01 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RRlisteUeberschrift As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Ueberschrift As System.Windows.Forms.Label
End Class
