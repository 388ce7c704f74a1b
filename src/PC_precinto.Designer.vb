<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PC_precinto
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents TextBoxPrecinto As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ButtonAgregarPre As System.Windows.Forms.Button
    Friend WithEvents ButtonEliminarPre As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Label12 = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.TextBoxPrecinto = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.ButtonAgregarPre = New System.Windows.Forms.Button
        Me.ButtonEliminarPre = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Regresar"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(2, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(141, 20)
        Me.Label12.Text = "Precintos de Seguridad"
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(17, 75)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(206, 180)
        Me.DataGrid1.TabIndex = 2
        '
        'TextBoxPrecinto
        '
        Me.TextBoxPrecinto.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxPrecinto.Location = New System.Drawing.Point(114, 25)
        Me.TextBoxPrecinto.Name = "TextBoxPrecinto"
        Me.TextBoxPrecinto.Size = New System.Drawing.Size(109, 18)
        Me.TextBoxPrecinto.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.Label15.Location = New System.Drawing.Point(17, 26)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 16)
        Me.Label15.Text = "Nº de Precinto"
        '
        'ButtonAgregarPre
        '
        Me.ButtonAgregarPre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonAgregarPre.Location = New System.Drawing.Point(17, 48)
        Me.ButtonAgregarPre.Name = "ButtonAgregarPre"
        Me.ButtonAgregarPre.Size = New System.Drawing.Size(72, 19)
        Me.ButtonAgregarPre.TabIndex = 42
        Me.ButtonAgregarPre.Text = "Agregar"
        '
        'ButtonEliminarPre
        '
        Me.ButtonEliminarPre.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonEliminarPre.Location = New System.Drawing.Point(151, 48)
        Me.ButtonEliminarPre.Name = "ButtonEliminarPre"
        Me.ButtonEliminarPre.Size = New System.Drawing.Size(72, 19)
        Me.ButtonEliminarPre.TabIndex = 43
        Me.ButtonEliminarPre.Text = "Eliminar"
        '
        'PC_precinto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.ButtonEliminarPre)
        Me.Controls.Add(Me.ButtonAgregarPre)
        Me.Controls.Add(Me.TextBoxPrecinto)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.Label12)
        Me.Menu = Me.mainMenu1
        Me.Name = "PC_precinto"
        Me.Text = "Puesto de Control"
        Me.ResumeLayout(False)

    End Sub

End Class
