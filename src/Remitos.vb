Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Remitos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses, so renaming or retyping a control
    ''' here also breaks every handler that names it.
    ''' </summary>
    Friend WithEvents txtFecha As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents btnCerrar As Button
    Friend WithEvents Text13 As TextBox
    Friend WithEvents Text15 As TextBox
    Friend WithEvents Text10 As TextBox
    Friend WithEvents Text11 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents text12 As TextBox
    Friend WithEvents text17 As TextBox
    Friend WithEvents lblTotal As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents btnRemito As Button
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents txtRemito As TextBox
    Friend WithEvents btnBuscaRem As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents btnReimprimir As Button
    Friend WithEvents btnActualizar As Button
    Friend WithEvents lblTipoComp As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents btnAgregarCliente As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents DataGridView3 As DataGridView
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtCosto As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents txtIva As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents txtContado As TextBox
    Friend WithEvents Label25 As Label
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
    Friend WithEvents btnArticulo As Button
    Friend WithEvents btnPrecio As Button
    Friend WithEvents btnImprimir As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents RadioCtaCte As RadioButton
    Friend WithEvents RadioContado As RadioButton

    Private l As LoginClass

    ''' <summary>
    ''' Per-line amounts use Double, which is binary floating point, so 0.1 + 0.2 gives
    ''' 0.30000000000000004; round before comparing, printing or storing money values.
    ''' </summary>
    Dim cantidad As Double
    Dim unitarioconiva As Double
    Dim precioconiva As Double
    Dim iva As Double
    Dim unitariosiniva As Double
    Dim preciosiniva As Double
    Dim ivaunitario As Double

    ''' <summary>
    ''' Running totals are fields rather than locals, so they carry over between event handlers and
    ''' between notes until code sets them back to zero.
    ''' </summary>
    Dim totalconiva As Double
    Dim totalsiniva As Double
    Dim ivatotal As Double
    Dim itc As Double
    Dim itcart As Double
    Dim itctotal As Double

    ''' <summary>
    ''' Like every Double field, these start at 0 when the form is created, so a rate with no lines
    ''' adds nothing to the totals.
    ''' </summary>
    Dim iva10 As Double
    Dim iva10tot As Double
    Dim neto10 As Double
    Dim iva21 As Double
    Dim iva21tot As Double
    Dim neto21 As Double

    ''' <summary>
    ''' These are separate fields from the iva10/iva21 group above, so setting one group leaves the
    ''' other unchanged.
    ''' </summary>
    Dim BaseImp105 As Double
    Dim Importe105 As Double
    Dim BaseImp21 As Double
    Dim Importe21 As Double

End Class
