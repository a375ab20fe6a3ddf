<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class apdc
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(apdc))
        Me.lblpoint = New System.Windows.Forms.Label()
        Me.lblpulse = New System.Windows.Forms.Label()
        Me.btnm_2 = New System.Windows.Forms.Button()
        Me.txtpulse_2 = New System.Windows.Forms.TextBox()
        Me.btnp_2 = New System.Windows.Forms.Button()
        Me.btnm_3 = New System.Windows.Forms.Button()
        Me.txtpulse_3 = New System.Windows.Forms.TextBox()
        Me.btnp_3 = New System.Windows.Forms.Button()
        Me.btnm_4 = New System.Windows.Forms.Button()
        Me.txtpulse_4 = New System.Windows.Forms.TextBox()
        Me.btnp_4 = New System.Windows.Forms.Button()
        Me.t_1_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_1_m = New System.Windows.Forms.Timer(Me.components)
        Me.t_2_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_2_m = New System.Windows.Forms.Timer(Me.components)
        Me.t_3_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_3_m = New System.Windows.Forms.Timer(Me.components)
        Me.btnm_1 = New System.Windows.Forms.Button()
        Me.txtpulse_1 = New System.Windows.Forms.TextBox()
        Me.btnp_1 = New System.Windows.Forms.Button()
        Me.t_4_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_4_m = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblpoint
        '
        Me.lblpoint.AutoSize = True
        Me.lblpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoint.Location = New System.Drawing.Point(59, 33)
        Me.lblpoint.Name = "lblpoint"
        Me.lblpoint.Size = New System.Drawing.Size(10, 13)
        Me.lblpoint.TabIndex = 109
        Me.lblpoint.Text = "."
        '
        'lblpulse
        '
        Me.lblpulse.AutoSize = True
        Me.lblpulse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpulse.Location = New System.Drawing.Point(131, 33)
        Me.lblpulse.Name = "lblpulse"
        Me.lblpulse.Size = New System.Drawing.Size(69, 13)
        Me.lblpulse.TabIndex = 108
        Me.lblpulse.Text = "% Duty Cycle"
        '
        'btnm_2
        '
        Me.btnm_2.BackgroundImage = CType(resources.GetObject("btnm_2.BackgroundImage"), System.Drawing.Image)
        Me.btnm_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnm_2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnm_2.FlatAppearance.BorderSize = 2
        Me.btnm_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnm_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnm_2.Location = New System.Drawing.Point(75, 57)
        Me.btnm_2.Name = "btnm_2"
        Me.btnm_2.Size = New System.Drawing.Size(22, 22)
        Me.btnm_2.TabIndex = 107
        Me.btnm_2.UseVisualStyleBackColor = True
        '
        'txtpulse_2
        '
        Me.txtpulse_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpulse_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpulse_2.Location = New System.Drawing.Point(75, 31)
        Me.txtpulse_2.MaxLength = 1
        Me.txtpulse_2.Name = "txtpulse_2"
        Me.txtpulse_2.Size = New System.Drawing.Size(22, 20)
        Me.txtpulse_2.TabIndex = 101
        Me.txtpulse_2.Text = "0"
        Me.txtpulse_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnp_2
        '
        Me.btnp_2.BackgroundImage = CType(resources.GetObject("btnp_2.BackgroundImage"), System.Drawing.Image)
        Me.btnp_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnp_2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnp_2.FlatAppearance.BorderSize = 2
        Me.btnp_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnp_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnp_2.Location = New System.Drawing.Point(75, 3)
        Me.btnp_2.Name = "btnp_2"
        Me.btnp_2.Size = New System.Drawing.Size(22, 22)
        Me.btnp_2.TabIndex = 106
        Me.btnp_2.UseVisualStyleBackColor = True
        '
        'btnm_3
        '
        Me.btnm_3.BackgroundImage = CType(resources.GetObject("btnm_3.BackgroundImage"), System.Drawing.Image)
        Me.btnm_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnm_3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnm_3.FlatAppearance.BorderSize = 2
        Me.btnm_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnm_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnm_3.Location = New System.Drawing.Point(31, 57)
        Me.btnm_3.Name = "btnm_3"
        Me.btnm_3.Size = New System.Drawing.Size(22, 22)
        Me.btnm_3.TabIndex = 105
        Me.btnm_3.UseVisualStyleBackColor = True
        '
        'txtpulse_3
        '
        Me.txtpulse_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpulse_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpulse_3.Location = New System.Drawing.Point(31, 31)
        Me.txtpulse_3.MaxLength = 1
        Me.txtpulse_3.Name = "txtpulse_3"
        Me.txtpulse_3.Size = New System.Drawing.Size(22, 20)
        Me.txtpulse_3.TabIndex = 100
        Me.txtpulse_3.Text = "0"
        Me.txtpulse_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnp_3
        '
        Me.btnp_3.BackgroundImage = CType(resources.GetObject("btnp_3.BackgroundImage"), System.Drawing.Image)
        Me.btnp_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnp_3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnp_3.FlatAppearance.BorderSize = 2
        Me.btnp_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnp_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnp_3.Location = New System.Drawing.Point(31, 3)
        Me.btnp_3.Name = "btnp_3"
        Me.btnp_3.Size = New System.Drawing.Size(22, 22)
        Me.btnp_3.TabIndex = 104
        Me.btnp_3.UseVisualStyleBackColor = True
        '
        'btnm_4
        '
        Me.btnm_4.BackgroundImage = CType(resources.GetObject("btnm_4.BackgroundImage"), System.Drawing.Image)
        Me.btnm_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnm_4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnm_4.FlatAppearance.BorderSize = 2
        Me.btnm_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnm_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnm_4.Location = New System.Drawing.Point(3, 57)
        Me.btnm_4.Name = "btnm_4"
        Me.btnm_4.Size = New System.Drawing.Size(22, 22)
        Me.btnm_4.TabIndex = 103
        Me.btnm_4.UseVisualStyleBackColor = True
        '
        'txtpulse_4
        '
        Me.txtpulse_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpulse_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpulse_4.Location = New System.Drawing.Point(3, 31)
        Me.txtpulse_4.MaxLength = 1
        Me.txtpulse_4.Name = "txtpulse_4"
        Me.txtpulse_4.Size = New System.Drawing.Size(22, 20)
        Me.txtpulse_4.TabIndex = 99
        Me.txtpulse_4.Text = "1"
        Me.txtpulse_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnp_4
        '
        Me.btnp_4.BackgroundImage = CType(resources.GetObject("btnp_4.BackgroundImage"), System.Drawing.Image)
        Me.btnp_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnp_4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnp_4.FlatAppearance.BorderSize = 2
        Me.btnp_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnp_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnp_4.Location = New System.Drawing.Point(3, 3)
        Me.btnp_4.Name = "btnp_4"
        Me.btnp_4.Size = New System.Drawing.Size(22, 22)
        Me.btnp_4.TabIndex = 102
        Me.btnp_4.UseVisualStyleBackColor = True
        '
        't_1_p
        '
        '
        't_1_m
        '
        '
        't_2_p
        '
        '
        't_2_m
        '
        '
        't_3_p
        '
        '
        't_3_m
        '
        '
        'btnm_1
        '
        Me.btnm_1.BackgroundImage = CType(resources.GetObject("btnm_1.BackgroundImage"), System.Drawing.Image)
        Me.btnm_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnm_1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnm_1.FlatAppearance.BorderSize = 2
        Me.btnm_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnm_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnm_1.Location = New System.Drawing.Point(103, 57)
        Me.btnm_1.Name = "btnm_1"
        Me.btnm_1.Size = New System.Drawing.Size(22, 22)
        Me.btnm_1.TabIndex = 112
        Me.btnm_1.UseVisualStyleBackColor = True
        '
        'txtpulse_1
        '
        Me.txtpulse_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpulse_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpulse_1.Location = New System.Drawing.Point(103, 31)
        Me.txtpulse_1.MaxLength = 1
        Me.txtpulse_1.Name = "txtpulse_1"
        Me.txtpulse_1.Size = New System.Drawing.Size(22, 20)
        Me.txtpulse_1.TabIndex = 110
        Me.txtpulse_1.Text = "0"
        Me.txtpulse_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnp_1
        '
        Me.btnp_1.BackgroundImage = CType(resources.GetObject("btnp_1.BackgroundImage"), System.Drawing.Image)
        Me.btnp_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnp_1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnp_1.FlatAppearance.BorderSize = 2
        Me.btnp_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnp_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnp_1.Location = New System.Drawing.Point(103, 3)
        Me.btnp_1.Name = "btnp_1"
        Me.btnp_1.Size = New System.Drawing.Size(22, 22)
        Me.btnp_1.TabIndex = 111
        Me.btnp_1.UseVisualStyleBackColor = True
        '
        't_4_p
        '
        '
        't_4_m
        '
        '
        'apdc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnm_1)
        Me.Controls.Add(Me.txtpulse_1)
        Me.Controls.Add(Me.btnp_1)
        Me.Controls.Add(Me.lblpoint)
        Me.Controls.Add(Me.lblpulse)
        Me.Controls.Add(Me.btnm_2)
        Me.Controls.Add(Me.txtpulse_2)
        Me.Controls.Add(Me.btnp_2)
        Me.Controls.Add(Me.btnm_3)
        Me.Controls.Add(Me.txtpulse_3)
        Me.Controls.Add(Me.btnp_3)
        Me.Controls.Add(Me.btnm_4)
        Me.Controls.Add(Me.txtpulse_4)
        Me.Controls.Add(Me.btnp_4)
        Me.Name = "apdc"
        Me.Size = New System.Drawing.Size(204, 81)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblpoint As System.Windows.Forms.Label
    Friend WithEvents lblpulse As System.Windows.Forms.Label
    Friend WithEvents btnm_2 As System.Windows.Forms.Button
    Friend WithEvents txtpulse_2 As System.Windows.Forms.TextBox
    Friend WithEvents btnp_2 As System.Windows.Forms.Button
    Friend WithEvents btnm_3 As System.Windows.Forms.Button
    Friend WithEvents txtpulse_3 As System.Windows.Forms.TextBox
    Friend WithEvents btnp_3 As System.Windows.Forms.Button
    Friend WithEvents btnm_4 As System.Windows.Forms.Button
    Friend WithEvents txtpulse_4 As System.Windows.Forms.TextBox
    Friend WithEvents btnp_4 As System.Windows.Forms.Button
    Friend WithEvents t_1_p As System.Windows.Forms.Timer
    Friend WithEvents t_1_m As System.Windows.Forms.Timer
    Friend WithEvents t_2_p As System.Windows.Forms.Timer
    Friend WithEvents t_2_m As System.Windows.Forms.Timer
    Friend WithEvents t_3_p As System.Windows.Forms.Timer
    Friend WithEvents t_3_m As System.Windows.Forms.Timer
    Friend WithEvents btnm_1 As System.Windows.Forms.Button
    Friend WithEvents txtpulse_1 As System.Windows.Forms.TextBox
    Friend WithEvents btnp_1 As System.Windows.Forms.Button
    Friend WithEvents t_4_p As System.Windows.Forms.Timer
    Friend WithEvents t_4_m As System.Windows.Forms.Timer

End Class
