<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class apc_small
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(apc_small))
        Me.btnD7 = New System.Windows.Forms.Button
        Me.tb7 = New System.Windows.Forms.TextBox
        Me.btnU7 = New System.Windows.Forms.Button
        Me.btnD8 = New System.Windows.Forms.Button
        Me.tb8 = New System.Windows.Forms.TextBox
        Me.btnU8 = New System.Windows.Forms.Button
        Me.btnD10 = New System.Windows.Forms.Button
        Me.tb10 = New System.Windows.Forms.TextBox
        Me.btnU10 = New System.Windows.Forms.Button
        Me.tHold = New System.Windows.Forms.Timer(Me.components)
        Me.tb6 = New System.Windows.Forms.TextBox
        Me.tb5 = New System.Windows.Forms.TextBox
        Me.tb4 = New System.Windows.Forms.TextBox
        Me.tb3 = New System.Windows.Forms.TextBox
        Me.tb2 = New System.Windows.Forms.TextBox
        Me.tb1 = New System.Windows.Forms.TextBox
        Me.tb0 = New System.Windows.Forms.TextBox
        Me.lblpoint = New System.Windows.Forms.Label
        Me.tbk1 = New System.Windows.Forms.TextBox
        Me.tbk2 = New System.Windows.Forms.TextBox
        Me.tbk3 = New System.Windows.Forms.TextBox
        Me.tbk4 = New System.Windows.Forms.TextBox
        Me.tbk5 = New System.Windows.Forms.TextBox
        Me.btnU6 = New System.Windows.Forms.Button
        Me.btnU2 = New System.Windows.Forms.Button
        Me.btnU3 = New System.Windows.Forms.Button
        Me.btnU4 = New System.Windows.Forms.Button
        Me.btnU5 = New System.Windows.Forms.Button
        Me.btnUK1 = New System.Windows.Forms.Button
        Me.btnUK2 = New System.Windows.Forms.Button
        Me.btnU0 = New System.Windows.Forms.Button
        Me.btnU1 = New System.Windows.Forms.Button
        Me.btnUK5 = New System.Windows.Forms.Button
        Me.btnUK4 = New System.Windows.Forms.Button
        Me.btnUK3 = New System.Windows.Forms.Button
        Me.btnD4 = New System.Windows.Forms.Button
        Me.btnD5 = New System.Windows.Forms.Button
        Me.btnD6 = New System.Windows.Forms.Button
        Me.btnD1 = New System.Windows.Forms.Button
        Me.btnD2 = New System.Windows.Forms.Button
        Me.btnD3 = New System.Windows.Forms.Button
        Me.btnDK3 = New System.Windows.Forms.Button
        Me.btnDK2 = New System.Windows.Forms.Button
        Me.btnDK1 = New System.Windows.Forms.Button
        Me.btnD0 = New System.Windows.Forms.Button
        Me.btnDK5 = New System.Windows.Forms.Button
        Me.btnDK4 = New System.Windows.Forms.Button
        Me.btnSign = New System.Windows.Forms.Button
        Me.lblUnit = New System.Windows.Forms.Label
        Me.btnD9 = New System.Windows.Forms.Button
        Me.tb9 = New System.Windows.Forms.TextBox
        Me.btnU9 = New System.Windows.Forms.Button
        Me.btnDK6 = New System.Windows.Forms.Button
        Me.btnUK6 = New System.Windows.Forms.Button
        Me.tbk6 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnD7
        '
        Me.btnD7.BackColor = System.Drawing.Color.Transparent
        Me.btnD7.BackgroundImage = CType(resources.GetObject("btnD7.BackgroundImage"), System.Drawing.Image)
        Me.btnD7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD7.FlatAppearance.BorderSize = 2
        Me.btnD7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD7.Location = New System.Drawing.Point(115, 57)
        Me.btnD7.Name = "btnD7"
        Me.btnD7.Size = New System.Drawing.Size(22, 22)
        Me.btnD7.TabIndex = 123
        Me.btnD7.UseVisualStyleBackColor = False
        Me.btnD7.Visible = False
        '
        'tb7
        '
        Me.tb7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb7.Location = New System.Drawing.Point(115, 31)
        Me.tb7.MaxLength = 1
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(22, 20)
        Me.tb7.TabIndex = 104
        Me.tb7.Text = "0"
        Me.tb7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb7.Visible = False
        '
        'btnU7
        '
        Me.btnU7.BackColor = System.Drawing.Color.Transparent
        Me.btnU7.BackgroundImage = CType(resources.GetObject("btnU7.BackgroundImage"), System.Drawing.Image)
        Me.btnU7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU7.FlatAppearance.BorderSize = 2
        Me.btnU7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU7.Location = New System.Drawing.Point(115, 3)
        Me.btnU7.Name = "btnU7"
        Me.btnU7.Size = New System.Drawing.Size(22, 22)
        Me.btnU7.TabIndex = 122
        Me.btnU7.UseVisualStyleBackColor = False
        Me.btnU7.Visible = False
        '
        'btnD8
        '
        Me.btnD8.BackColor = System.Drawing.Color.Transparent
        Me.btnD8.BackgroundImage = CType(resources.GetObject("btnD8.BackgroundImage"), System.Drawing.Image)
        Me.btnD8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD8.FlatAppearance.BorderSize = 2
        Me.btnD8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD8.Location = New System.Drawing.Point(87, 57)
        Me.btnD8.Name = "btnD8"
        Me.btnD8.Size = New System.Drawing.Size(22, 22)
        Me.btnD8.TabIndex = 121
        Me.btnD8.UseVisualStyleBackColor = False
        Me.btnD8.Visible = False
        '
        'tb8
        '
        Me.tb8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb8.Location = New System.Drawing.Point(87, 31)
        Me.tb8.MaxLength = 1
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(22, 20)
        Me.tb8.TabIndex = 103
        Me.tb8.Text = "0"
        Me.tb8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb8.Visible = False
        '
        'btnU8
        '
        Me.btnU8.BackColor = System.Drawing.Color.Transparent
        Me.btnU8.BackgroundImage = CType(resources.GetObject("btnU8.BackgroundImage"), System.Drawing.Image)
        Me.btnU8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU8.FlatAppearance.BorderSize = 2
        Me.btnU8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU8.Location = New System.Drawing.Point(87, 3)
        Me.btnU8.Name = "btnU8"
        Me.btnU8.Size = New System.Drawing.Size(22, 22)
        Me.btnU8.TabIndex = 120
        Me.btnU8.UseVisualStyleBackColor = False
        Me.btnU8.Visible = False
        '
        'btnD10
        '
        Me.btnD10.BackColor = System.Drawing.Color.Transparent
        Me.btnD10.BackgroundImage = CType(resources.GetObject("btnD10.BackgroundImage"), System.Drawing.Image)
        Me.btnD10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD10.FlatAppearance.BorderSize = 2
        Me.btnD10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD10.Location = New System.Drawing.Point(31, 57)
        Me.btnD10.Name = "btnD10"
        Me.btnD10.Size = New System.Drawing.Size(22, 22)
        Me.btnD10.TabIndex = 119
        Me.btnD10.UseVisualStyleBackColor = False
        Me.btnD10.Visible = False
        '
        'tb10
        '
        Me.tb10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb10.Location = New System.Drawing.Point(31, 31)
        Me.tb10.MaxLength = 1
        Me.tb10.Name = "tb10"
        Me.tb10.Size = New System.Drawing.Size(22, 20)
        Me.tb10.TabIndex = 102
        Me.tb10.Text = "0"
        Me.tb10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb10.Visible = False
        '
        'btnU10
        '
        Me.btnU10.BackColor = System.Drawing.Color.Transparent
        Me.btnU10.BackgroundImage = CType(resources.GetObject("btnU10.BackgroundImage"), System.Drawing.Image)
        Me.btnU10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU10.FlatAppearance.BorderSize = 2
        Me.btnU10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU10.Location = New System.Drawing.Point(31, 3)
        Me.btnU10.Name = "btnU10"
        Me.btnU10.Size = New System.Drawing.Size(22, 22)
        Me.btnU10.TabIndex = 118
        Me.btnU10.UseVisualStyleBackColor = False
        Me.btnU10.Visible = False
        '
        'tb6
        '
        Me.tb6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6.Location = New System.Drawing.Point(143, 31)
        Me.tb6.MaxLength = 1
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(22, 20)
        Me.tb6.TabIndex = 124
        Me.tb6.Text = "0"
        Me.tb6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb6.Visible = False
        '
        'tb5
        '
        Me.tb5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5.Location = New System.Drawing.Point(171, 31)
        Me.tb5.MaxLength = 1
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(22, 20)
        Me.tb5.TabIndex = 125
        Me.tb5.Text = "0"
        Me.tb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb5.Visible = False
        '
        'tb4
        '
        Me.tb4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4.Location = New System.Drawing.Point(199, 31)
        Me.tb4.MaxLength = 1
        Me.tb4.Name = "tb4"
        Me.tb4.Size = New System.Drawing.Size(22, 20)
        Me.tb4.TabIndex = 126
        Me.tb4.Text = "0"
        Me.tb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb4.Visible = False
        '
        'tb3
        '
        Me.tb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3.Location = New System.Drawing.Point(227, 31)
        Me.tb3.MaxLength = 1
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(22, 20)
        Me.tb3.TabIndex = 127
        Me.tb3.Text = "0"
        Me.tb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb3.Visible = False
        '
        'tb2
        '
        Me.tb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2.Location = New System.Drawing.Point(255, 31)
        Me.tb2.MaxLength = 1
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(22, 20)
        Me.tb2.TabIndex = 128
        Me.tb2.Text = "0"
        Me.tb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb2.Visible = False
        '
        'tb1
        '
        Me.tb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.Location = New System.Drawing.Point(283, 31)
        Me.tb1.MaxLength = 1
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(22, 20)
        Me.tb1.TabIndex = 129
        Me.tb1.Text = "0"
        Me.tb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb1.Visible = False
        '
        'tb0
        '
        Me.tb0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb0.Location = New System.Drawing.Point(311, 31)
        Me.tb0.MaxLength = 1
        Me.tb0.Name = "tb0"
        Me.tb0.Size = New System.Drawing.Size(22, 20)
        Me.tb0.TabIndex = 130
        Me.tb0.Text = "0"
        Me.tb0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb0.Visible = False
        '
        'lblpoint
        '
        Me.lblpoint.AutoSize = True
        Me.lblpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoint.Location = New System.Drawing.Point(339, 33)
        Me.lblpoint.Name = "lblpoint"
        Me.lblpoint.Size = New System.Drawing.Size(10, 13)
        Me.lblpoint.TabIndex = 131
        Me.lblpoint.Text = "."
        Me.lblpoint.Visible = False
        '
        'tbk1
        '
        Me.tbk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbk1.Location = New System.Drawing.Point(355, 31)
        Me.tbk1.MaxLength = 1
        Me.tbk1.Name = "tbk1"
        Me.tbk1.Size = New System.Drawing.Size(22, 20)
        Me.tbk1.TabIndex = 132
        Me.tbk1.Text = "0"
        Me.tbk1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbk1.Visible = False
        '
        'tbk2
        '
        Me.tbk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbk2.Location = New System.Drawing.Point(383, 31)
        Me.tbk2.MaxLength = 1
        Me.tbk2.Name = "tbk2"
        Me.tbk2.Size = New System.Drawing.Size(22, 20)
        Me.tbk2.TabIndex = 133
        Me.tbk2.Text = "0"
        Me.tbk2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbk2.Visible = False
        '
        'tbk3
        '
        Me.tbk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbk3.Location = New System.Drawing.Point(411, 31)
        Me.tbk3.MaxLength = 1
        Me.tbk3.Name = "tbk3"
        Me.tbk3.Size = New System.Drawing.Size(22, 20)
        Me.tbk3.TabIndex = 134
        Me.tbk3.Text = "0"
        Me.tbk3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbk3.Visible = False
        '
        'tbk4
        '
        Me.tbk4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbk4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbk4.Location = New System.Drawing.Point(439, 31)
        Me.tbk4.MaxLength = 1
        Me.tbk4.Name = "tbk4"
        Me.tbk4.Size = New System.Drawing.Size(22, 20)
        Me.tbk4.TabIndex = 135
        Me.tbk4.Text = "0"
        Me.tbk4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbk4.Visible = False
        '
        'tbk5
        '
        Me.tbk5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbk5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbk5.Location = New System.Drawing.Point(467, 31)
        Me.tbk5.MaxLength = 1
        Me.tbk5.Name = "tbk5"
        Me.tbk5.Size = New System.Drawing.Size(22, 20)
        Me.tbk5.TabIndex = 136
        Me.tbk5.Text = "0"
        Me.tbk5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbk5.Visible = False
        '
        'btnU6
        '
        Me.btnU6.BackColor = System.Drawing.Color.Transparent
        Me.btnU6.BackgroundImage = CType(resources.GetObject("btnU6.BackgroundImage"), System.Drawing.Image)
        Me.btnU6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU6.FlatAppearance.BorderSize = 2
        Me.btnU6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU6.Location = New System.Drawing.Point(143, 3)
        Me.btnU6.Name = "btnU6"
        Me.btnU6.Size = New System.Drawing.Size(22, 22)
        Me.btnU6.TabIndex = 137
        Me.btnU6.UseVisualStyleBackColor = False
        Me.btnU6.Visible = False
        '
        'btnU2
        '
        Me.btnU2.BackColor = System.Drawing.Color.Transparent
        Me.btnU2.BackgroundImage = CType(resources.GetObject("btnU2.BackgroundImage"), System.Drawing.Image)
        Me.btnU2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU2.FlatAppearance.BorderSize = 2
        Me.btnU2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU2.Location = New System.Drawing.Point(255, 3)
        Me.btnU2.Name = "btnU2"
        Me.btnU2.Size = New System.Drawing.Size(22, 22)
        Me.btnU2.TabIndex = 141
        Me.btnU2.UseVisualStyleBackColor = False
        Me.btnU2.Visible = False
        '
        'btnU3
        '
        Me.btnU3.BackColor = System.Drawing.Color.Transparent
        Me.btnU3.BackgroundImage = CType(resources.GetObject("btnU3.BackgroundImage"), System.Drawing.Image)
        Me.btnU3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU3.FlatAppearance.BorderSize = 2
        Me.btnU3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU3.Location = New System.Drawing.Point(227, 3)
        Me.btnU3.Name = "btnU3"
        Me.btnU3.Size = New System.Drawing.Size(22, 22)
        Me.btnU3.TabIndex = 140
        Me.btnU3.UseVisualStyleBackColor = False
        Me.btnU3.Visible = False
        '
        'btnU4
        '
        Me.btnU4.BackColor = System.Drawing.Color.Transparent
        Me.btnU4.BackgroundImage = CType(resources.GetObject("btnU4.BackgroundImage"), System.Drawing.Image)
        Me.btnU4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU4.FlatAppearance.BorderSize = 2
        Me.btnU4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU4.Location = New System.Drawing.Point(199, 3)
        Me.btnU4.Name = "btnU4"
        Me.btnU4.Size = New System.Drawing.Size(22, 22)
        Me.btnU4.TabIndex = 139
        Me.btnU4.UseVisualStyleBackColor = False
        Me.btnU4.Visible = False
        '
        'btnU5
        '
        Me.btnU5.BackColor = System.Drawing.Color.Transparent
        Me.btnU5.BackgroundImage = CType(resources.GetObject("btnU5.BackgroundImage"), System.Drawing.Image)
        Me.btnU5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU5.FlatAppearance.BorderSize = 2
        Me.btnU5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU5.Location = New System.Drawing.Point(171, 3)
        Me.btnU5.Name = "btnU5"
        Me.btnU5.Size = New System.Drawing.Size(22, 22)
        Me.btnU5.TabIndex = 138
        Me.btnU5.UseVisualStyleBackColor = False
        Me.btnU5.Visible = False
        '
        'btnUK1
        '
        Me.btnUK1.BackColor = System.Drawing.Color.Transparent
        Me.btnUK1.BackgroundImage = CType(resources.GetObject("btnUK1.BackgroundImage"), System.Drawing.Image)
        Me.btnUK1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK1.FlatAppearance.BorderSize = 2
        Me.btnUK1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK1.Location = New System.Drawing.Point(355, 3)
        Me.btnUK1.Name = "btnUK1"
        Me.btnUK1.Size = New System.Drawing.Size(22, 22)
        Me.btnUK1.TabIndex = 145
        Me.btnUK1.UseVisualStyleBackColor = False
        Me.btnUK1.Visible = False
        '
        'btnUK2
        '
        Me.btnUK2.BackColor = System.Drawing.Color.Transparent
        Me.btnUK2.BackgroundImage = CType(resources.GetObject("btnUK2.BackgroundImage"), System.Drawing.Image)
        Me.btnUK2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK2.FlatAppearance.BorderSize = 2
        Me.btnUK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK2.Location = New System.Drawing.Point(383, 3)
        Me.btnUK2.Name = "btnUK2"
        Me.btnUK2.Size = New System.Drawing.Size(22, 22)
        Me.btnUK2.TabIndex = 144
        Me.btnUK2.UseVisualStyleBackColor = False
        Me.btnUK2.Visible = False
        '
        'btnU0
        '
        Me.btnU0.BackColor = System.Drawing.Color.Transparent
        Me.btnU0.BackgroundImage = CType(resources.GetObject("btnU0.BackgroundImage"), System.Drawing.Image)
        Me.btnU0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU0.FlatAppearance.BorderSize = 2
        Me.btnU0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU0.Location = New System.Drawing.Point(311, 3)
        Me.btnU0.Name = "btnU0"
        Me.btnU0.Size = New System.Drawing.Size(22, 22)
        Me.btnU0.TabIndex = 143
        Me.btnU0.UseVisualStyleBackColor = False
        Me.btnU0.Visible = False
        '
        'btnU1
        '
        Me.btnU1.BackColor = System.Drawing.Color.Transparent
        Me.btnU1.BackgroundImage = CType(resources.GetObject("btnU1.BackgroundImage"), System.Drawing.Image)
        Me.btnU1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU1.FlatAppearance.BorderSize = 2
        Me.btnU1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU1.Location = New System.Drawing.Point(283, 3)
        Me.btnU1.Name = "btnU1"
        Me.btnU1.Size = New System.Drawing.Size(22, 22)
        Me.btnU1.TabIndex = 142
        Me.btnU1.UseVisualStyleBackColor = False
        Me.btnU1.Visible = False
        '
        'btnUK5
        '
        Me.btnUK5.BackColor = System.Drawing.Color.Transparent
        Me.btnUK5.BackgroundImage = CType(resources.GetObject("btnUK5.BackgroundImage"), System.Drawing.Image)
        Me.btnUK5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK5.FlatAppearance.BorderSize = 2
        Me.btnUK5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK5.Location = New System.Drawing.Point(467, 3)
        Me.btnUK5.Name = "btnUK5"
        Me.btnUK5.Size = New System.Drawing.Size(22, 22)
        Me.btnUK5.TabIndex = 148
        Me.btnUK5.UseVisualStyleBackColor = False
        Me.btnUK5.Visible = False
        '
        'btnUK4
        '
        Me.btnUK4.BackColor = System.Drawing.Color.Transparent
        Me.btnUK4.BackgroundImage = CType(resources.GetObject("btnUK4.BackgroundImage"), System.Drawing.Image)
        Me.btnUK4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK4.FlatAppearance.BorderSize = 2
        Me.btnUK4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK4.Location = New System.Drawing.Point(439, 3)
        Me.btnUK4.Name = "btnUK4"
        Me.btnUK4.Size = New System.Drawing.Size(22, 22)
        Me.btnUK4.TabIndex = 147
        Me.btnUK4.UseVisualStyleBackColor = False
        Me.btnUK4.Visible = False
        '
        'btnUK3
        '
        Me.btnUK3.BackColor = System.Drawing.Color.Transparent
        Me.btnUK3.BackgroundImage = CType(resources.GetObject("btnUK3.BackgroundImage"), System.Drawing.Image)
        Me.btnUK3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK3.FlatAppearance.BorderSize = 2
        Me.btnUK3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK3.Location = New System.Drawing.Point(411, 3)
        Me.btnUK3.Name = "btnUK3"
        Me.btnUK3.Size = New System.Drawing.Size(22, 22)
        Me.btnUK3.TabIndex = 146
        Me.btnUK3.UseVisualStyleBackColor = False
        Me.btnUK3.Visible = False
        '
        'btnD4
        '
        Me.btnD4.BackColor = System.Drawing.Color.Transparent
        Me.btnD4.BackgroundImage = CType(resources.GetObject("btnD4.BackgroundImage"), System.Drawing.Image)
        Me.btnD4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD4.FlatAppearance.BorderSize = 2
        Me.btnD4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD4.Location = New System.Drawing.Point(199, 57)
        Me.btnD4.Name = "btnD4"
        Me.btnD4.Size = New System.Drawing.Size(22, 22)
        Me.btnD4.TabIndex = 151
        Me.btnD4.UseVisualStyleBackColor = False
        Me.btnD4.Visible = False
        '
        'btnD5
        '
        Me.btnD5.BackColor = System.Drawing.Color.Transparent
        Me.btnD5.BackgroundImage = CType(resources.GetObject("btnD5.BackgroundImage"), System.Drawing.Image)
        Me.btnD5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD5.FlatAppearance.BorderSize = 2
        Me.btnD5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD5.Location = New System.Drawing.Point(171, 57)
        Me.btnD5.Name = "btnD5"
        Me.btnD5.Size = New System.Drawing.Size(22, 22)
        Me.btnD5.TabIndex = 150
        Me.btnD5.UseVisualStyleBackColor = False
        Me.btnD5.Visible = False
        '
        'btnD6
        '
        Me.btnD6.BackColor = System.Drawing.Color.Transparent
        Me.btnD6.BackgroundImage = CType(resources.GetObject("btnD6.BackgroundImage"), System.Drawing.Image)
        Me.btnD6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD6.FlatAppearance.BorderSize = 2
        Me.btnD6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD6.Location = New System.Drawing.Point(143, 57)
        Me.btnD6.Name = "btnD6"
        Me.btnD6.Size = New System.Drawing.Size(22, 22)
        Me.btnD6.TabIndex = 149
        Me.btnD6.UseVisualStyleBackColor = False
        Me.btnD6.Visible = False
        '
        'btnD1
        '
        Me.btnD1.BackColor = System.Drawing.Color.Transparent
        Me.btnD1.BackgroundImage = CType(resources.GetObject("btnD1.BackgroundImage"), System.Drawing.Image)
        Me.btnD1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD1.FlatAppearance.BorderSize = 2
        Me.btnD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD1.Location = New System.Drawing.Point(283, 57)
        Me.btnD1.Name = "btnD1"
        Me.btnD1.Size = New System.Drawing.Size(22, 22)
        Me.btnD1.TabIndex = 154
        Me.btnD1.UseVisualStyleBackColor = False
        Me.btnD1.Visible = False
        '
        'btnD2
        '
        Me.btnD2.BackColor = System.Drawing.Color.Transparent
        Me.btnD2.BackgroundImage = CType(resources.GetObject("btnD2.BackgroundImage"), System.Drawing.Image)
        Me.btnD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD2.FlatAppearance.BorderSize = 2
        Me.btnD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD2.Location = New System.Drawing.Point(255, 57)
        Me.btnD2.Name = "btnD2"
        Me.btnD2.Size = New System.Drawing.Size(22, 22)
        Me.btnD2.TabIndex = 153
        Me.btnD2.UseVisualStyleBackColor = False
        Me.btnD2.Visible = False
        '
        'btnD3
        '
        Me.btnD3.BackColor = System.Drawing.Color.Transparent
        Me.btnD3.BackgroundImage = CType(resources.GetObject("btnD3.BackgroundImage"), System.Drawing.Image)
        Me.btnD3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD3.FlatAppearance.BorderSize = 2
        Me.btnD3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD3.Location = New System.Drawing.Point(227, 57)
        Me.btnD3.Name = "btnD3"
        Me.btnD3.Size = New System.Drawing.Size(22, 22)
        Me.btnD3.TabIndex = 152
        Me.btnD3.UseVisualStyleBackColor = False
        Me.btnD3.Visible = False
        '
        'btnDK3
        '
        Me.btnDK3.BackColor = System.Drawing.Color.Transparent
        Me.btnDK3.BackgroundImage = CType(resources.GetObject("btnDK3.BackgroundImage"), System.Drawing.Image)
        Me.btnDK3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK3.FlatAppearance.BorderSize = 2
        Me.btnDK3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK3.Location = New System.Drawing.Point(411, 57)
        Me.btnDK3.Name = "btnDK3"
        Me.btnDK3.Size = New System.Drawing.Size(22, 22)
        Me.btnDK3.TabIndex = 157
        Me.btnDK3.UseVisualStyleBackColor = False
        Me.btnDK3.Visible = False
        '
        'btnDK2
        '
        Me.btnDK2.BackColor = System.Drawing.Color.Transparent
        Me.btnDK2.BackgroundImage = CType(resources.GetObject("btnDK2.BackgroundImage"), System.Drawing.Image)
        Me.btnDK2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK2.FlatAppearance.BorderSize = 2
        Me.btnDK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK2.Location = New System.Drawing.Point(383, 57)
        Me.btnDK2.Name = "btnDK2"
        Me.btnDK2.Size = New System.Drawing.Size(22, 22)
        Me.btnDK2.TabIndex = 156
        Me.btnDK2.UseVisualStyleBackColor = False
        Me.btnDK2.Visible = False
        '
        'btnDK1
        '
        Me.btnDK1.BackColor = System.Drawing.Color.Transparent
        Me.btnDK1.BackgroundImage = CType(resources.GetObject("btnDK1.BackgroundImage"), System.Drawing.Image)
        Me.btnDK1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK1.FlatAppearance.BorderSize = 2
        Me.btnDK1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK1.Location = New System.Drawing.Point(355, 57)
        Me.btnDK1.Name = "btnDK1"
        Me.btnDK1.Size = New System.Drawing.Size(22, 22)
        Me.btnDK1.TabIndex = 155
        Me.btnDK1.UseVisualStyleBackColor = False
        Me.btnDK1.Visible = False
        '
        'btnD0
        '
        Me.btnD0.BackColor = System.Drawing.Color.Transparent
        Me.btnD0.BackgroundImage = CType(resources.GetObject("btnD0.BackgroundImage"), System.Drawing.Image)
        Me.btnD0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD0.FlatAppearance.BorderSize = 2
        Me.btnD0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD0.Location = New System.Drawing.Point(311, 57)
        Me.btnD0.Name = "btnD0"
        Me.btnD0.Size = New System.Drawing.Size(22, 22)
        Me.btnD0.TabIndex = 160
        Me.btnD0.UseVisualStyleBackColor = False
        Me.btnD0.Visible = False
        '
        'btnDK5
        '
        Me.btnDK5.BackColor = System.Drawing.Color.Transparent
        Me.btnDK5.BackgroundImage = CType(resources.GetObject("btnDK5.BackgroundImage"), System.Drawing.Image)
        Me.btnDK5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK5.FlatAppearance.BorderSize = 2
        Me.btnDK5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK5.Location = New System.Drawing.Point(467, 57)
        Me.btnDK5.Name = "btnDK5"
        Me.btnDK5.Size = New System.Drawing.Size(22, 22)
        Me.btnDK5.TabIndex = 159
        Me.btnDK5.UseVisualStyleBackColor = False
        Me.btnDK5.Visible = False
        '
        'btnDK4
        '
        Me.btnDK4.BackColor = System.Drawing.Color.Transparent
        Me.btnDK4.BackgroundImage = CType(resources.GetObject("btnDK4.BackgroundImage"), System.Drawing.Image)
        Me.btnDK4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK4.FlatAppearance.BorderSize = 2
        Me.btnDK4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK4.Location = New System.Drawing.Point(439, 57)
        Me.btnDK4.Name = "btnDK4"
        Me.btnDK4.Size = New System.Drawing.Size(22, 22)
        Me.btnDK4.TabIndex = 158
        Me.btnDK4.UseVisualStyleBackColor = False
        Me.btnDK4.Visible = False
        '
        'btnSign
        '
        Me.btnSign.FlatAppearance.BorderSize = 0
        Me.btnSign.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSign.Location = New System.Drawing.Point(3, 31)
        Me.btnSign.Name = "btnSign"
        Me.btnSign.Size = New System.Drawing.Size(22, 20)
        Me.btnSign.TabIndex = 162
        Me.btnSign.Text = "+"
        Me.btnSign.UseVisualStyleBackColor = True
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Location = New System.Drawing.Point(522, 33)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(55, 13)
        Me.lblUnit.TabIndex = 163
        Me.lblUnit.Text = "Unit Label"
        Me.lblUnit.Visible = False
        '
        'btnD9
        '
        Me.btnD9.BackColor = System.Drawing.Color.Transparent
        Me.btnD9.BackgroundImage = CType(resources.GetObject("btnD9.BackgroundImage"), System.Drawing.Image)
        Me.btnD9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD9.FlatAppearance.BorderSize = 2
        Me.btnD9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD9.Location = New System.Drawing.Point(59, 57)
        Me.btnD9.Name = "btnD9"
        Me.btnD9.Size = New System.Drawing.Size(22, 22)
        Me.btnD9.TabIndex = 166
        Me.btnD9.UseVisualStyleBackColor = False
        Me.btnD9.Visible = False
        '
        'tb9
        '
        Me.tb9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb9.Location = New System.Drawing.Point(59, 31)
        Me.tb9.MaxLength = 1
        Me.tb9.Name = "tb9"
        Me.tb9.Size = New System.Drawing.Size(22, 20)
        Me.tb9.TabIndex = 164
        Me.tb9.Text = "0"
        Me.tb9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tb9.Visible = False
        '
        'btnU9
        '
        Me.btnU9.BackColor = System.Drawing.Color.Transparent
        Me.btnU9.BackgroundImage = CType(resources.GetObject("btnU9.BackgroundImage"), System.Drawing.Image)
        Me.btnU9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU9.FlatAppearance.BorderSize = 2
        Me.btnU9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU9.Location = New System.Drawing.Point(59, 3)
        Me.btnU9.Name = "btnU9"
        Me.btnU9.Size = New System.Drawing.Size(22, 22)
        Me.btnU9.TabIndex = 165
        Me.btnU9.UseVisualStyleBackColor = False
        Me.btnU9.Visible = False
        '
        'btnDK6
        '
        Me.btnDK6.BackColor = System.Drawing.Color.Transparent
        Me.btnDK6.BackgroundImage = CType(resources.GetObject("btnDK6.BackgroundImage"), System.Drawing.Image)
        Me.btnDK6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK6.FlatAppearance.BorderSize = 2
        Me.btnDK6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK6.Location = New System.Drawing.Point(495, 57)
        Me.btnDK6.Name = "btnDK6"
        Me.btnDK6.Size = New System.Drawing.Size(22, 22)
        Me.btnDK6.TabIndex = 169
        Me.btnDK6.UseVisualStyleBackColor = False
        Me.btnDK6.Visible = False
        '
        'btnUK6
        '
        Me.btnUK6.BackColor = System.Drawing.Color.Transparent
        Me.btnUK6.BackgroundImage = CType(resources.GetObject("btnUK6.BackgroundImage"), System.Drawing.Image)
        Me.btnUK6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK6.FlatAppearance.BorderSize = 2
        Me.btnUK6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK6.Location = New System.Drawing.Point(495, 3)
        Me.btnUK6.Name = "btnUK6"
        Me.btnUK6.Size = New System.Drawing.Size(22, 22)
        Me.btnUK6.TabIndex = 168
        Me.btnUK6.UseVisualStyleBackColor = False
        Me.btnUK6.Visible = False
        '
        'tbk6
        '
        Me.tbk6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbk6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbk6.Location = New System.Drawing.Point(495, 31)
        Me.tbk6.MaxLength = 1
        Me.tbk6.Name = "tbk6"
        Me.tbk6.Size = New System.Drawing.Size(22, 20)
        Me.tbk6.TabIndex = 167
        Me.tbk6.Text = "0"
        Me.tbk6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tbk6.Visible = False
        '
        'apc_small
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.btnDK6)
        Me.Controls.Add(Me.btnUK6)
        Me.Controls.Add(Me.tbk6)
        Me.Controls.Add(Me.btnD9)
        Me.Controls.Add(Me.tb9)
        Me.Controls.Add(Me.btnU9)
        Me.Controls.Add(Me.lblUnit)
        Me.Controls.Add(Me.btnSign)
        Me.Controls.Add(Me.btnD0)
        Me.Controls.Add(Me.btnDK5)
        Me.Controls.Add(Me.btnDK4)
        Me.Controls.Add(Me.btnDK3)
        Me.Controls.Add(Me.btnDK2)
        Me.Controls.Add(Me.btnDK1)
        Me.Controls.Add(Me.btnD1)
        Me.Controls.Add(Me.btnD2)
        Me.Controls.Add(Me.btnD3)
        Me.Controls.Add(Me.btnD4)
        Me.Controls.Add(Me.btnD5)
        Me.Controls.Add(Me.btnD6)
        Me.Controls.Add(Me.btnUK5)
        Me.Controls.Add(Me.btnUK4)
        Me.Controls.Add(Me.btnUK3)
        Me.Controls.Add(Me.btnUK1)
        Me.Controls.Add(Me.btnUK2)
        Me.Controls.Add(Me.btnU0)
        Me.Controls.Add(Me.btnU1)
        Me.Controls.Add(Me.btnU2)
        Me.Controls.Add(Me.btnU3)
        Me.Controls.Add(Me.btnU4)
        Me.Controls.Add(Me.btnU5)
        Me.Controls.Add(Me.btnU6)
        Me.Controls.Add(Me.tbk5)
        Me.Controls.Add(Me.tbk4)
        Me.Controls.Add(Me.tbk3)
        Me.Controls.Add(Me.tbk2)
        Me.Controls.Add(Me.tbk1)
        Me.Controls.Add(Me.lblpoint)
        Me.Controls.Add(Me.tb0)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.tb2)
        Me.Controls.Add(Me.tb3)
        Me.Controls.Add(Me.tb4)
        Me.Controls.Add(Me.tb5)
        Me.Controls.Add(Me.tb6)
        Me.Controls.Add(Me.btnD7)
        Me.Controls.Add(Me.tb7)
        Me.Controls.Add(Me.btnU7)
        Me.Controls.Add(Me.btnD8)
        Me.Controls.Add(Me.tb8)
        Me.Controls.Add(Me.btnU8)
        Me.Controls.Add(Me.btnD10)
        Me.Controls.Add(Me.tb10)
        Me.Controls.Add(Me.btnU10)
        Me.Name = "apc_small"
        Me.Size = New System.Drawing.Size(580, 82)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnD7 As System.Windows.Forms.Button
    Friend WithEvents tb7 As System.Windows.Forms.TextBox
    Friend WithEvents btnU7 As System.Windows.Forms.Button
    Friend WithEvents btnD8 As System.Windows.Forms.Button
    Friend WithEvents tb8 As System.Windows.Forms.TextBox
    Friend WithEvents btnU8 As System.Windows.Forms.Button
    Friend WithEvents btnD10 As System.Windows.Forms.Button
    Friend WithEvents tb10 As System.Windows.Forms.TextBox
    Friend WithEvents btnU10 As System.Windows.Forms.Button
    Friend WithEvents tHold As System.Windows.Forms.Timer
    Friend WithEvents tb6 As System.Windows.Forms.TextBox
    Friend WithEvents tb5 As System.Windows.Forms.TextBox
    Friend WithEvents tb4 As System.Windows.Forms.TextBox
    Friend WithEvents tb3 As System.Windows.Forms.TextBox
    Friend WithEvents tb2 As System.Windows.Forms.TextBox
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents tb0 As System.Windows.Forms.TextBox
    Friend WithEvents lblpoint As System.Windows.Forms.Label
    Friend WithEvents tbk1 As System.Windows.Forms.TextBox
    Friend WithEvents tbk2 As System.Windows.Forms.TextBox
    Friend WithEvents tbk3 As System.Windows.Forms.TextBox
    Friend WithEvents tbk4 As System.Windows.Forms.TextBox
    Friend WithEvents tbk5 As System.Windows.Forms.TextBox
    Friend WithEvents btnU6 As System.Windows.Forms.Button
    Friend WithEvents btnU2 As System.Windows.Forms.Button
    Friend WithEvents btnU3 As System.Windows.Forms.Button
    Friend WithEvents btnU4 As System.Windows.Forms.Button
    Friend WithEvents btnU5 As System.Windows.Forms.Button
    Friend WithEvents btnUK1 As System.Windows.Forms.Button
    Friend WithEvents btnUK2 As System.Windows.Forms.Button
    Friend WithEvents btnU0 As System.Windows.Forms.Button
    Friend WithEvents btnU1 As System.Windows.Forms.Button
    Friend WithEvents btnUK5 As System.Windows.Forms.Button
    Friend WithEvents btnUK4 As System.Windows.Forms.Button
    Friend WithEvents btnUK3 As System.Windows.Forms.Button
    Friend WithEvents btnD4 As System.Windows.Forms.Button
    Friend WithEvents btnD5 As System.Windows.Forms.Button
    Friend WithEvents btnD6 As System.Windows.Forms.Button
    Friend WithEvents btnD1 As System.Windows.Forms.Button
    Friend WithEvents btnD2 As System.Windows.Forms.Button
    Friend WithEvents btnD3 As System.Windows.Forms.Button
    Friend WithEvents btnDK3 As System.Windows.Forms.Button
    Friend WithEvents btnDK2 As System.Windows.Forms.Button
    Friend WithEvents btnDK1 As System.Windows.Forms.Button
    Friend WithEvents btnD0 As System.Windows.Forms.Button
    Friend WithEvents btnDK5 As System.Windows.Forms.Button
    Friend WithEvents btnDK4 As System.Windows.Forms.Button
    Friend WithEvents btnSign As System.Windows.Forms.Button
    Friend WithEvents lblUnit As System.Windows.Forms.Label
    Friend WithEvents btnD9 As System.Windows.Forms.Button
    Friend WithEvents tb9 As System.Windows.Forms.TextBox
    Friend WithEvents btnU9 As System.Windows.Forms.Button
    Friend WithEvents btnDK6 As System.Windows.Forms.Button
    Friend WithEvents btnUK6 As System.Windows.Forms.Button
    Friend WithEvents tbk6 As System.Windows.Forms.TextBox

End Class
