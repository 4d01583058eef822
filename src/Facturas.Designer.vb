<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Facturas
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblOficial = New System.Windows.Forms.Label()
        Me.txtOficial = New System.Windows.Forms.TextBox()
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.txtBlue = New System.Windows.Forms.TextBox()
        Me.lblOtro = New System.Windows.Forms.Label()
        Me.txtOtro = New System.Windows.Forms.TextBox()
        Me.txtTipoDolar = New System.Windows.Forms.TextBox()
        Me.btnActuDolar = New System.Windows.Forms.Button()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.AddRange({Me.lblOficial, Me.txtOficial, Me.lblBlue, Me.txtBlue, Me.lblOtro, Me.txtOtro, Me.txtTipoDolar, Me.btnActuDolar})
        Me.GroupBox8.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(280, 110)
        Me.GroupBox8.Text = "Dólar"
        '
        'lblOficial, txtOficial, lblBlue, txtBlue, lblOtro, txtOtro: each box's Tag is its type
        '
        Me.lblOficial.Location = New System.Drawing.Point(10, 22)
        Me.lblOficial.Size = New System.Drawing.Size(60, 20)
        Me.lblOficial.Text = "Oficial"
        Me.txtOficial.Location = New System.Drawing.Point(75, 19)
        Me.txtOficial.Name = "txtOficial"
        Me.txtOficial.Size = New System.Drawing.Size(80, 20)
        Me.txtOficial.Tag = "OFICIAL"
        Me.lblBlue.Location = New System.Drawing.Point(10, 50)
        Me.lblBlue.Size = New System.Drawing.Size(60, 20)
        Me.lblBlue.Text = "Blue"
        Me.txtBlue.Location = New System.Drawing.Point(75, 47)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(80, 20)
        Me.txtBlue.Tag = "BLUE"
        Me.lblOtro.Location = New System.Drawing.Point(10, 78)
        Me.lblOtro.Size = New System.Drawing.Size(60, 20)
        Me.lblOtro.Text = "Otro"
        Me.txtOtro.Location = New System.Drawing.Point(75, 75)
        Me.txtOtro.Name = "txtOtro"
        Me.txtOtro.Size = New System.Drawing.Size(80, 20)
        Me.txtOtro.Tag = "OTRO"
        '
        'txtTipoDolar
        '
        Me.txtTipoDolar.Location = New System.Drawing.Point(170, 19)
        Me.txtTipoDolar.Name = "txtTipoDolar"
        Me.txtTipoDolar.ReadOnly = True
        Me.txtTipoDolar.Size = New System.Drawing.Size(100, 20)
        '
        'btnActuDolar
        '
        Me.btnActuDolar.Location = New System.Drawing.Point(170, 47)
        Me.btnActuDolar.Name = "btnActuDolar"
        Me.btnActuDolar.Size = New System.Drawing.Size(100, 48)
        Me.btnActuDolar.Text = "Actualizar"
        '
        'Facturas
        '
        Me.ClientSize = New System.Drawing.Size(304, 134)
        Me.Controls.Add(Me.GroupBox8)
        Me.Name = "Facturas"
        Me.Text = "Facturas"
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Handles clauses bind to these WithEvents fields, so renaming one breaks every handler that
    ''' names it. Assigning a different control to a field moves its handlers to that control.
    ''' </summary>
    Friend WithEvents txtFecha As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents btnCerrar As Button
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents txtNeto10 As TextBox
    Friend WithEvents txtIva10 As TextBox
    Friend WithEvents txtNeto21 As TextBox
    Friend WithEvents txtIva21 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents text12 As TextBox
    Friend WithEvents text17 As TextBox
    Friend WithEvents lblTotal As Label
    Friend WithEvents lblNeto As Label
    Friend WithEvents lblIva As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents btnFactura As Button
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents txtFactura As TextBox
    Friend WithEvents btnBuscaRem As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents btnReimprimir As Button
    Friend WithEvents btnNotaCred As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtKms As TextBox
    Friend WithEvents txtPatente As TextBox
    Friend WithEvents btnAgregarCliente As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents btnAgregarArticulo As Button
    Friend WithEvents btnActualizarPrecio As Button
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtCosto As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtIva As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents txtContado As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtDescuento As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtLista1 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtRecargo As TextBox
    Friend WithEvents txtNeto As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtVacio As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents lblOtro As Label
    Friend WithEvents txtOtro As TextBox
    Friend WithEvents lblBlue As Label
    Friend WithEvents txtBlue As TextBox
    Friend WithEvents btnConvertDolar As Button
    Friend WithEvents btnWWW As Button
    Friend WithEvents btnActuDolar As Button
    Friend WithEvents lblOficial As Label
    Friend WithEvents txtOficial As TextBox
    Friend WithEvents DataGridView5 As DataGridView
    Friend WithEvents txtTipoDolar As TextBox

    ''' <summary>
    ''' Dim at class level makes these fields Private. Each starts as Nothing until assigned, and
    ''' using it before then throws NullReferenceException.
    ''' </summary>
    Dim l As LoginClass
    Dim conexart As OleDb.OleDbConnection
    Dim conexcaj As OleDb.OleDbConnection
    Dim conexfac As OleDb.OleDbConnection
    Dim conexhis As OleDb.OleDbConnection
    Dim conexcli As OleDb.OleDbConnection
    Dim conexopc As OleDb.OleDbConnection
    Dim conexcta As OleDb.OleDbConnection

    ''' <summary>
    ''' These Double fields start at 0 and live as long as the form. A value left by one calculation
    ''' stays until something overwrites it, so a later step that reads a field it has not set gets
    ''' the previous result.
    ''' </summary>
    Private cantidad As Double
    Private unitarioconiva As Double
    Private precioconiva As Double
    Private iva As Double
    Private unitariosiniva As Double
    Private preciosiniva As Double
    Private ivaunitario As Double
    Private totalconiva As Double
    Private totalsiniva As Double
    Private ivatotal As Double
    Private itc As Double
    Private itcart As Double
    Private itctotal As Double


    Private iva10 As Double
    Private iva10tot As Double
    Private neto10 As Double

    Private iva21 As Double
    Private iva21tot As Double
    Private neto21 As Double

    Private BaseImp105 As Double
    Private Importe105 As Double

    Private BaseImp21 As Double
    Private Importe21 As Double


End Class
