' Declares the controls and shared data state of a compact-framework form that uses SQL Server CE
' for data access and imports QR code and drawing types. The constructor builds the controls.
' Field initializers set up one shared connection, command and adapter, three DataSets, a product
' table and counters, which the form's methods read and write. The connection string is copied
' from the Login form when this form is created, so that form's value must already be set. Dispose
' releases the designer's component container before the base form.
Imports System.Data.SqlServerCe

Imports ThoughtWorks.QRCode.Codec
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Puesto_Control
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This menu is declared without WithEvents, so no Handles clause can attach to it; only the
    ''' WithEvents controls below can.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu
    ''' <summary>
    ''' WithEvents lets methods in the class bind to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents TextBoxTransportista As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNumPrecinto As System.Windows.Forms.TextBox
    Friend WithEvents codigoProductor As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ButtonPrecinto As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonPre2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPre1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBoxProductor As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxDistOrigen As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDistDestino As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxProvDestino As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDptoDestino As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxUso As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxProvOrigen As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxDptoOrigen As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxCSTI As System.Windows.Forms.TextBox
    Friend WithEvents LabelCSTIResultado As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ButtonBuscarCSTI As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBoxTipoCSTI As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxNFicha As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDescEspe As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCodEspe As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPControl As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSedeDesc As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCodSede As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxEstado As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonCSTI_No As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCSTI_SI As System.Windows.Forms.RadioButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CSTI As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents LblObliga As System.Windows.Forms.Label
    Friend WithEvents LblObliga1 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents picDecode As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' One adapter, connection and command are created with the form and reused by every query in
    ''' the class. Their state, such as the connection string, command text and parameters, carries
    ''' over from one use to the next unless it is reset.
    ''' </summary>
    Dim adapter As New SqlCeDataAdapter
    Dim connection As New SqlCeConnection
    Dim command As New SqlCeCommand
    ''' <summary>
    ''' The form keeps three separate DataSets, so results loaded into one do not clear another.
    ''' </summary>
    Dim dtset As New DataSet
    Dim dtset2 As New DataSet
    Dim dtset3 As New DataSet

    ''' <summary>
    ''' This counter is declared at class level, so its value persists between method calls instead
    ''' of restarting each time.
    ''' </summary>
    Dim i As Integer

    ''' <summary>
    ''' The table is Public so that other forms can read it. The first constructor argument is the
    ''' table's name and the second is its XML namespace.
    ''' </summary>
    Public tablaProd As New DataTable("tablaProd", "tablaProd")
    Dim nRow As Integer = 0
    Public nficha As String
    ''' <summary>
    ''' This Public counter starts at zero and can be read or changed from outside the form.
    ''' </summary>
    Public contaFoto As Integer = 0
    Dim Sede_CSTI As String = ""

    Dim tipo_docu_prop As String = ""
    Dim nume_docu_prop As String = ""

    ''' <summary>
    ''' Field initializers run before the constructor body, so this reads the Login form's value
    ''' when this form is created. Accessing My.Forms.Login creates that default instance if none
    ''' exists, and later changes to its value are not seen here.
    ''' </summary>
    Dim coneccionPDA As String = My.Forms.Login.PDAConeccion
    Dim cargo As String

    ''' <summary>
    ''' InitializeComponent creates and places the controls declared above, so any code that touches
    ''' them must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when this is called from the finalizer, where managed objects must
        ' not be touched. components may be Nothing when the designer added no container-owned
        ' components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the base form disposes its own controls and handle
        ' even when the container step is skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
