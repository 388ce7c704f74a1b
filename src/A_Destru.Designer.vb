<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class A_Destru
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
Me.mainMenu1 = New System.Windows.Forms.MainMenu()
Me.TabControl1 = New System.Windows.Forms.TabControl()
Me.TabPage1 = New System.Windows.Forms.TabPage()
Me.TabPage2 = New System.Windows.Forms.TabPage()
Me.Label6 = New System.Windows.Forms.Label()
Me.TextBoxDescEspe = New System.Windows.Forms.TextBox()
Me.TextBoxCodEspe = New System.Windows.Forms.TextBox()
Me.Label3 = New System.Windows.Forms.Label()
Me.TextBoxFecha = New System.Windows.Forms.TextBox()
Me.TextBoxSedeDesc = New System.Windows.Forms.TextBox()
Me.TextBoxCodSede = New System.Windows.Forms.TextBox()
Me.Label2 = New System.Windows.Forms.Label()
Me.TextBoxNActa = New System.Windows.Forms.TextBox()
Me.Label23 = New System.Windows.Forms.Label()
Me.Label1 = New System.Windows.Forms.Label()
Me.TextBox6 = New System.Windows.Forms.TextBox()
Me.TextBox5 = New System.Windows.Forms.TextBox()
Me.TextBox4 = New System.Windows.Forms.TextBox()
Me.Label10 = New System.Windows.Forms.Label()
Me.Label9 = New System.Windows.Forms.Label()
Me.TextBox3 = New System.Windows.Forms.TextBox()
Me.Label8 = New System.Windows.Forms.Label()
Me.TextBox2 = New System.Windows.Forms.TextBox()
Me.Label5 = New System.Windows.Forms.Label()
Me.TextBox1 = New System.Windows.Forms.TextBox()
Me.Label4 = New System.Windows.Forms.Label()
Me.Label11 = New System.Windows.Forms.Label()
Me.Label7 = New System.Windows.Forms.Label()
Me.TextBox7 = New System.Windows.Forms.TextBox()
Me.TextBoxProductor = New System.Windows.Forms.TextBox()
Me.Label12 = New System.Windows.Forms.Label()
Me.TextBox8 = New System.Windows.Forms.TextBox()
Me.TextBox9 = New System.Windows.Forms.TextBox()
Me.Label13 = New System.Windows.Forms.Label()
Me.TextBox10 = New System.Windows.Forms.TextBox()
Me.TextBox11 = New System.Windows.Forms.TextBox()
Me.Label14 = New System.Windows.Forms.Label()
Me.TextBox12 = New System.Windows.Forms.TextBox()
Me.TextBox13 = New System.Windows.Forms.TextBox()
Me.Label15 = New System.Windows.Forms.Label()
Me.TextBox14 = New System.Windows.Forms.TextBox()
Me.Label16 = New System.Windows.Forms.Label()
Me.TabControl1.SuspendLayout()
Me.TabPage1.SuspendLayout()
Me.TabPage2.SuspendLayout()
Me.SuspendLayout()
'
'TabControl1
'
Me.TabControl1.Controls.Add(Me.TabPage1)
Me.TabControl1.Controls.Add(Me.TabPage2)
Me.TabControl1.Location = New System.Drawing.Point(0, 0)
Me.TabControl1.Name = "TabControl1"
Me.TabControl1.SelectedIndex = 0
Me.TabControl1.Size = New System.Drawing.Size(240, 268)
Me.TabControl1.TabIndex = 0
'
'TabPage1
'
Me.TabPage1.Controls.Add(Me.TextBox6)
Me.TabPage1.Controls.Add(Me.TextBox5)
Me.TabPage1.Controls.Add(Me.TextBox4)
Me.TabPage1.Controls.Add(Me.Label10)
Me.TabPage1.Controls.Add(Me.Label9)
Me.TabPage1.Controls.Add(Me.TextBox3)
Me.TabPage1.Controls.Add(Me.Label8)
Me.TabPage1.Controls.Add(Me.TextBox2)
Me.TabPage1.Controls.Add(Me.Label5)
Me.TabPage1.Controls.Add(Me.TextBox1)
Me.TabPage1.Controls.Add(Me.Label4)
Me.TabPage1.Controls.Add(Me.Label11)
Me.TabPage1.Controls.Add(Me.Label6)
Me.TabPage1.Controls.Add(Me.TextBoxDescEspe)
Me.TabPage1.Controls.Add(Me.TextBoxCodEspe)
Me.TabPage1.Controls.Add(Me.Label3)
Me.TabPage1.Controls.Add(Me.TextBoxFecha)
Me.TabPage1.Controls.Add(Me.TextBoxSedeDesc)
Me.TabPage1.Controls.Add(Me.TextBoxCodSede)
Me.TabPage1.Controls.Add(Me.Label2)
Me.TabPage1.Controls.Add(Me.TextBoxNActa)
Me.TabPage1.Controls.Add(Me.Label23)
Me.TabPage1.Controls.Add(Me.Label1)
Me.TabPage1.Location = New System.Drawing.Point(0, 0)
Me.TabPage1.Name = "TabPage1"
Me.TabPage1.Size = New System.Drawing.Size(240, 245)
Me.TabPage1.Text = "TabPage1"
'
'TabPage2
'
Me.TabPage2.Controls.Add(Me.TextBox14)
Me.TabPage2.Controls.Add(Me.Label16)
Me.TabPage2.Controls.Add(Me.TextBox12)
Me.TabPage2.Controls.Add(Me.TextBox13)
Me.TabPage2.Controls.Add(Me.Label15)
Me.TabPage2.Controls.Add(Me.TextBox10)
Me.TabPage2.Controls.Add(Me.TextBox11)
Me.TabPage2.Controls.Add(Me.Label14)
Me.TabPage2.Controls.Add(Me.TextBox8)
Me.TabPage2.Controls.Add(Me.TextBox9)
Me.TabPage2.Controls.Add(Me.Label13)
Me.TabPage2.Controls.Add(Me.TextBox7)
Me.TabPage2.Controls.Add(Me.TextBoxProductor)
Me.TabPage2.Controls.Add(Me.Label12)
Me.TabPage2.Controls.Add(Me.Label7)
Me.TabPage2.Location = New System.Drawing.Point(0, 0)
Me.TabPage2.Name = "TabPage2"
Me.TabPage2.Size = New System.Drawing.Size(240, 245)
Me.TabPage2.Text = "TabPage2"
'
'Label6
'
Me.Label6.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.Label6.ForeColor = System.Drawing.Color.DarkRed
Me.Label6.Location = New System.Drawing.Point(3, 72)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(140, 15)
Me.Label6.Text = "Puesto de Control"
'
'TextBoxDescEspe
'
Me.TextBoxDescEspe.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBoxDescEspe.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxDescEspe.Location = New System.Drawing.Point(94, 50)
Me.TextBoxDescEspe.MaxLength = 100
Me.TextBoxDescEspe.Name = "TextBoxDescEspe"
Me.TextBoxDescEspe.ReadOnly = True
Me.TextBoxDescEspe.Size = New System.Drawing.Size(143, 18)
Me.TextBoxDescEspe.TabIndex = 174
'
'TextBoxCodEspe
'
Me.TextBoxCodEspe.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBoxCodEspe.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxCodEspe.Location = New System.Drawing.Point(65, 50)
Me.TextBoxCodEspe.Name = "TextBoxCodEspe"
Me.TextBoxCodEspe.ReadOnly = True
Me.TextBoxCodEspe.Size = New System.Drawing.Size(26, 18)
Me.TextBoxCodEspe.TabIndex = 173
'
'Label3
'
Me.Label3.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label3.Location = New System.Drawing.Point(3, 50)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(63, 15)
Me.Label3.Text = "Inspector"
'
'TextBoxFecha
'
Me.TextBoxFecha.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBoxFecha.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxFecha.ForeColor = System.Drawing.Color.Black
Me.TextBoxFecha.Location = New System.Drawing.Point(182, 3)
Me.TextBoxFecha.MaxLength = 7
Me.TextBoxFecha.Name = "TextBoxFecha"
Me.TextBoxFecha.ReadOnly = True
Me.TextBoxFecha.Size = New System.Drawing.Size(55, 18)
Me.TextBoxFecha.TabIndex = 172
'
'TextBoxSedeDesc
'
Me.TextBoxSedeDesc.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBoxSedeDesc.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxSedeDesc.Location = New System.Drawing.Point(94, 26)
Me.TextBoxSedeDesc.MaxLength = 50
Me.TextBoxSedeDesc.Name = "TextBoxSedeDesc"
Me.TextBoxSedeDesc.ReadOnly = True
Me.TextBoxSedeDesc.Size = New System.Drawing.Size(143, 18)
Me.TextBoxSedeDesc.TabIndex = 171
'
'TextBoxCodSede
'
Me.TextBoxCodSede.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBoxCodSede.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxCodSede.Location = New System.Drawing.Point(65, 26)
Me.TextBoxCodSede.Name = "TextBoxCodSede"
Me.TextBoxCodSede.ReadOnly = True
Me.TextBoxCodSede.Size = New System.Drawing.Size(26, 18)
Me.TextBoxCodSede.TabIndex = 170
'
'Label2
'
Me.Label2.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label2.Location = New System.Drawing.Point(3, 29)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(53, 15)
Me.Label2.Text = "Sede Reg."
'
'TextBoxNActa
'
Me.TextBoxNActa.BackColor = System.Drawing.SystemColors.MenuText
Me.TextBoxNActa.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxNActa.ForeColor = System.Drawing.Color.Gold
Me.TextBoxNActa.Location = New System.Drawing.Point(65, 3)
Me.TextBoxNActa.Name = "TextBoxNActa"
Me.TextBoxNActa.Size = New System.Drawing.Size(54, 18)
Me.TextBoxNActa.TabIndex = 169
'
'Label23
'
Me.Label23.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.Label23.ForeColor = System.Drawing.SystemColors.ActiveBorder
Me.Label23.Location = New System.Drawing.Point(3, 6)
Me.Label23.Name = "Label23"
Me.Label23.Size = New System.Drawing.Size(63, 15)
Me.Label23.Text = "Nro. Acta"
'
'Label1
'
Me.Label1.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label1.Location = New System.Drawing.Point(122, 6)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(59, 15)
Me.Label1.Text = "Fecha Ejec."
'
'TextBox6
'
Me.TextBox6.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBox6.Enabled = False
Me.TextBox6.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox6.Location = New System.Drawing.Point(84, 176)
Me.TextBox6.Name = "TextBox6"
Me.TextBox6.Size = New System.Drawing.Size(153, 18)
Me.TextBox6.TabIndex = 190
'
'TextBox5
'
Me.TextBox5.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBox5.Enabled = False
Me.TextBox5.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox5.Location = New System.Drawing.Point(84, 155)
Me.TextBox5.Name = "TextBox5"
Me.TextBox5.Size = New System.Drawing.Size(153, 18)
Me.TextBox5.TabIndex = 189
'
'TextBox4
'
Me.TextBox4.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBox4.Enabled = False
Me.TextBox4.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox4.Location = New System.Drawing.Point(84, 134)
Me.TextBox4.Name = "TextBox4"
Me.TextBox4.Size = New System.Drawing.Size(153, 18)
Me.TextBox4.TabIndex = 188
'
'Label10
'
Me.Label10.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label10.Location = New System.Drawing.Point(3, 179)
Me.Label10.Name = "Label10"
Me.Label10.Size = New System.Drawing.Size(88, 15)
Me.Label10.Text = "Distrito"
'
'Label9
'
Me.Label9.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label9.Location = New System.Drawing.Point(3, 158)
Me.Label9.Name = "Label9"
Me.Label9.Size = New System.Drawing.Size(88, 15)
Me.Label9.Text = "Provincia"
'
'TextBox3
'
Me.TextBox3.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBox3.Enabled = False
Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox3.Location = New System.Drawing.Point(65, 197)
Me.TextBox3.Name = "TextBox3"
Me.TextBox3.Size = New System.Drawing.Size(172, 18)
Me.TextBox3.TabIndex = 187
'
'Label8
'
Me.Label8.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label8.Location = New System.Drawing.Point(3, 137)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(88, 15)
Me.Label8.Text = "Departamento"
'
'TextBox2
'
Me.TextBox2.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox2.Location = New System.Drawing.Point(65, 112)
Me.TextBox2.MaxLength = 100
Me.TextBox2.Name = "TextBox2"
Me.TextBox2.ReadOnly = True
Me.TextBox2.Size = New System.Drawing.Size(172, 18)
Me.TextBox2.TabIndex = 186
'
'Label5
'
Me.Label5.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label5.Location = New System.Drawing.Point(3, 111)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(62, 15)
Me.Label5.Text = "Agente "
'
'TextBox1
'
Me.TextBox1.BackColor = System.Drawing.SystemColors.ScrollBar
Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox1.Location = New System.Drawing.Point(65, 91)
Me.TextBox1.MaxLength = 100
Me.TextBox1.Name = "TextBox1"
Me.TextBox1.ReadOnly = True
Me.TextBox1.Size = New System.Drawing.Size(172, 18)
Me.TextBox1.TabIndex = 185
'
'Label4
'
Me.Label4.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label4.Location = New System.Drawing.Point(3, 90)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(62, 15)
Me.Label4.Text = "Tipo"
'
'Label11
'
Me.Label11.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label11.Location = New System.Drawing.Point(3, 200)
Me.Label11.Name = "Label11"
Me.Label11.Size = New System.Drawing.Size(88, 15)
Me.Label11.Text = "Direccion"
'
'Label7
'
Me.Label7.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.Label7.ForeColor = System.Drawing.Color.DarkRed
Me.Label7.Location = New System.Drawing.Point(3, 4)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(140, 15)
Me.Label7.Text = "Datos de la Ficha"
'
'TextBox7
'
Me.TextBox7.Enabled = False
Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox7.Location = New System.Drawing.Point(189, 37)
Me.TextBox7.Name = "TextBox7"
Me.TextBox7.Size = New System.Drawing.Size(48, 18)
Me.TextBox7.TabIndex = 118
'
'TextBoxProductor
'
Me.TextBoxProductor.Enabled = False
Me.TextBoxProductor.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBoxProductor.Location = New System.Drawing.Point(3, 37)
Me.TextBoxProductor.Name = "TextBoxProductor"
Me.TextBoxProductor.Size = New System.Drawing.Size(185, 18)
Me.TextBoxProductor.TabIndex = 117
'
'Label12
'
Me.Label12.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label12.Location = New System.Drawing.Point(3, 20)
Me.Label12.Name = "Label12"
Me.Label12.Size = New System.Drawing.Size(185, 15)
Me.Label12.Text = "Representante Ministerio / DNI"
'
'TextBox8
'
Me.TextBox8.Enabled = False
Me.TextBox8.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox8.Location = New System.Drawing.Point(189, 74)
Me.TextBox8.Name = "TextBox8"
Me.TextBox8.Size = New System.Drawing.Size(48, 18)
Me.TextBox8.TabIndex = 122
'
'TextBox9
'
Me.TextBox9.Enabled = False
Me.TextBox9.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox9.Location = New System.Drawing.Point(3, 74)
Me.TextBox9.Name = "TextBox9"
Me.TextBox9.Size = New System.Drawing.Size(185, 18)
Me.TextBox9.TabIndex = 121
'
'Label13
'
Me.Label13.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label13.Location = New System.Drawing.Point(3, 57)
Me.Label13.Name = "Label13"
Me.Label13.Size = New System.Drawing.Size(185, 15)
Me.Label13.Text = "Policia / DNI"
'
'TextBox10
'
Me.TextBox10.Enabled = False
Me.TextBox10.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox10.Location = New System.Drawing.Point(189, 111)
Me.TextBox10.Name = "TextBox10"
Me.TextBox10.Size = New System.Drawing.Size(48, 18)
Me.TextBox10.TabIndex = 126
'
'TextBox11
'
Me.TextBox11.Enabled = False
Me.TextBox11.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox11.Location = New System.Drawing.Point(3, 111)
Me.TextBox11.Name = "TextBox11"
Me.TextBox11.Size = New System.Drawing.Size(185, 18)
Me.TextBox11.TabIndex = 125
'
'Label14
'
Me.Label14.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label14.Location = New System.Drawing.Point(3, 94)
Me.Label14.Name = "Label14"
Me.Label14.Size = New System.Drawing.Size(185, 15)
Me.Label14.Text = "Transportista / DNI"
'
'TextBox12
'
Me.TextBox12.Enabled = False
Me.TextBox12.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox12.Location = New System.Drawing.Point(189, 148)
Me.TextBox12.Name = "TextBox12"
Me.TextBox12.Size = New System.Drawing.Size(48, 18)
Me.TextBox12.TabIndex = 130
'
'TextBox13
'
Me.TextBox13.Enabled = False
Me.TextBox13.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox13.Location = New System.Drawing.Point(3, 148)
Me.TextBox13.Name = "TextBox13"
Me.TextBox13.Size = New System.Drawing.Size(185, 18)
Me.TextBox13.TabIndex = 129
'
'Label15
'
Me.Label15.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label15.Location = New System.Drawing.Point(3, 131)
Me.Label15.Name = "Label15"
Me.Label15.Size = New System.Drawing.Size(185, 15)
Me.Label15.Text = "Testigo / DNI"
'
'TextBox14
'
Me.TextBox14.Enabled = False
Me.TextBox14.Font = New System.Drawing.Font("Tahoma", 7!, System.Drawing.FontStyle.Regular)
Me.TextBox14.Location = New System.Drawing.Point(3, 185)
Me.TextBox14.Multiline = True
Me.TextBox14.Name = "TextBox14"
Me.TextBox14.Size = New System.Drawing.Size(234, 57)
Me.TextBox14.TabIndex = 133
'
'Label16
'
Me.Label16.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
Me.Label16.Location = New System.Drawing.Point(3, 168)
Me.Label16.Name = "Label16"
Me.Label16.Size = New System.Drawing.Size(185, 15)
Me.Label16.Text = "Observaciones"
'
'A_Destru
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
Me.AutoScroll = True
Me.ClientSize = New System.Drawing.Size(240, 268)
Me.Controls.Add(Me.TabControl1)
Me.Menu = Me.mainMenu1
Me.Name = "A_Destru"
Me.Text = "Destrucción"
Me.TabControl1.ResumeLayout(False)
Me.TabPage1.ResumeLayout(False)
Me.TabPage2.ResumeLayout(False)
Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescEspe As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCodEspe As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFecha As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSedeDesc As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCodSede As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNActa As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxProductor As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

End Class
