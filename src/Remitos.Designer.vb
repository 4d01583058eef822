Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Remitos
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRemito = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtFecha = New System.Windows.Forms.TextBox()
        Me.RadioContado = New System.Windows.Forms.RadioButton()
        Me.RadioCtaCte = New System.Windows.Forms.RadioButton()
        Me.txtVacio = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblOficial = New System.Windows.Forms.Label()
        Me.txtOficial = New System.Windows.Forms.TextBox()
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.txtBlue = New System.Windows.Forms.TextBox()
        Me.lblOtro = New System.Windows.Forms.Label()
        Me.txtOtro = New System.Windows.Forms.TextBox()
        Me.txtTipoDolar = New System.Windows.Forms.TextBox()
        Me.btnActuDolar = New System.Windows.Forms.Button()
        Me.btnWWW = New System.Windows.Forms.Button()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.btnArticulo = New System.Windows.Forms.Button()
        Me.btnPrecio = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtCosto = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtRecargo = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtNeto = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtIva = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtLista1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDescuento = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtContado = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        Me.Label8.Location = New System.Drawing.Point(12, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 20)
        Me.Label8.Text = "REMITO"
        Me.txtRemito.ReadOnly = True
        Me.txtRemito.Location = New System.Drawing.Point(85, 11)
        Me.txtRemito.Name = "txtRemito"
        Me.txtRemito.Size = New System.Drawing.Size(100, 20)
        Me.txtRemito.TabIndex = 20
        Me.Label16.Location = New System.Drawing.Point(200, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 20)
        Me.Label16.Text = "Fecha:"
        Me.txtFecha.Location = New System.Drawing.Point(250, 11)
        Me.txtFecha.Name = "txtFecha"
        Me.txtFecha.Size = New System.Drawing.Size(90, 20)
        Me.txtFecha.TabIndex = 21
        Me.RadioContado.Checked = True
        Me.RadioContado.Location = New System.Drawing.Point(360, 11)
        Me.RadioContado.Name = "RadioContado"
        Me.RadioContado.Size = New System.Drawing.Size(85, 20)
        Me.RadioContado.TabIndex = 22
        Me.RadioContado.Text = "Contado"
        Me.RadioCtaCte.Location = New System.Drawing.Point(450, 11)
        Me.RadioCtaCte.Name = "RadioCtaCte"
        Me.RadioCtaCte.Size = New System.Drawing.Size(100, 20)
        Me.RadioCtaCte.TabIndex = 23
        Me.RadioCtaCte.Text = "Cta. Cte."
        Me.txtVacio.Visible = False
        Me.txtVacio.Location = New System.Drawing.Point(0, 0)
        Me.txtVacio.Name = "txtVacio"
        Me.txtVacio.Size = New System.Drawing.Size(10, 20)
        Me.GroupBox8.Controls.AddRange({Me.lblOficial, Me.txtOficial, Me.lblBlue, Me.txtBlue, Me.lblOtro, Me.txtOtro, Me.txtTipoDolar, Me.btnActuDolar, Me.btnWWW, Me.DataGridView5})
        Me.GroupBox8.Location = New System.Drawing.Point(560, 2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(430, 110)
        Me.GroupBox8.TabIndex = 30
        Me.GroupBox8.Text = "Dólar"
        Me.lblOficial.Location = New System.Drawing.Point(10, 22)
        Me.lblOficial.Name = "lblOficial"
        Me.lblOficial.Size = New System.Drawing.Size(50, 20)
        Me.lblOficial.Text = "Oficial"
        Me.txtOficial.Tag = "OFICIAL"
        Me.txtOficial.Location = New System.Drawing.Point(65, 19)
        Me.txtOficial.Name = "txtOficial"
        Me.txtOficial.Size = New System.Drawing.Size(75, 20)
        Me.txtOficial.TabIndex = 0
        Me.lblBlue.Location = New System.Drawing.Point(10, 50)
        Me.lblBlue.Name = "lblBlue"
        Me.lblBlue.Size = New System.Drawing.Size(50, 20)
        Me.lblBlue.Text = "Blue"
        Me.txtBlue.Tag = "BLUE"
        Me.txtBlue.Location = New System.Drawing.Point(65, 47)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.Size = New System.Drawing.Size(75, 20)
        Me.txtBlue.TabIndex = 1
        Me.lblOtro.Location = New System.Drawing.Point(10, 78)
        Me.lblOtro.Name = "lblOtro"
        Me.lblOtro.Size = New System.Drawing.Size(50, 20)
        Me.lblOtro.Text = "Otro"
        Me.txtOtro.Tag = "OTRO"
        Me.txtOtro.Location = New System.Drawing.Point(65, 75)
        Me.txtOtro.Name = "txtOtro"
        Me.txtOtro.Size = New System.Drawing.Size(75, 20)
        Me.txtOtro.TabIndex = 2
        Me.txtTipoDolar.ReadOnly = True
        Me.txtTipoDolar.Location = New System.Drawing.Point(150, 19)
        Me.txtTipoDolar.Name = "txtTipoDolar"
        Me.txtTipoDolar.Size = New System.Drawing.Size(90, 20)
        Me.txtTipoDolar.TabIndex = 3
        Me.btnActuDolar.Location = New System.Drawing.Point(150, 45)
        Me.btnActuDolar.Name = "btnActuDolar"
        Me.btnActuDolar.Size = New System.Drawing.Size(90, 26)
        Me.btnActuDolar.TabIndex = 4
        Me.btnActuDolar.Text = "Actualizar"
        Me.btnWWW.Location = New System.Drawing.Point(150, 75)
        Me.btnWWW.Name = "btnWWW"
        Me.btnWWW.Size = New System.Drawing.Size(90, 26)
        Me.btnWWW.TabIndex = 5
        Me.btnWWW.Text = "Cotizaciones"
        Me.DataGridView5.Location = New System.Drawing.Point(250, 15)
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.Size = New System.Drawing.Size(170, 88)
        Me.DataGridView5.TabIndex = 6
        Me.GroupBox2.Controls.AddRange({Me.Label9, Me.TextBox10, Me.Label10, Me.TextBox11, Me.Label11, Me.TextBox12, Me.Label12, Me.ComboBox1, Me.Label13, Me.TextBox13, Me.Label14, Me.TextBox14, Me.Label15, Me.TextBox15, Me.DataGridView3})
        Me.GroupBox2.Location = New System.Drawing.Point(12, 118)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(978, 120)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.Text = "Cliente"
        Me.Label9.Location = New System.Drawing.Point(10, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.Text = "Código"
        Me.TextBox10.Location = New System.Drawing.Point(10, 36)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(80, 20)
        Me.TextBox10.TabIndex = 0
        Me.Label10.Location = New System.Drawing.Point(100, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 18)
        Me.Label10.Text = "Razón social"
        Me.TextBox11.Location = New System.Drawing.Point(100, 36)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(230, 20)
        Me.TextBox11.TabIndex = 1
        Me.Label11.Location = New System.Drawing.Point(340, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 18)
        Me.Label11.Text = "CUIT"
        Me.TextBox12.Location = New System.Drawing.Point(340, 36)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(110, 20)
        Me.TextBox12.TabIndex = 2
        Me.Label12.Location = New System.Drawing.Point(460, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 18)
        Me.Label12.Text = "IVA"
        Me.ComboBox1.Location = New System.Drawing.Point(460, 36)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox1.TabIndex = 3
        Me.Label13.Location = New System.Drawing.Point(10, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 18)
        Me.Label13.Text = "Domicilio"
        Me.TextBox13.Location = New System.Drawing.Point(10, 80)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(230, 20)
        Me.TextBox13.TabIndex = 4
        Me.Label14.Location = New System.Drawing.Point(250, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 18)
        Me.Label14.Text = "Ciudad"
        Me.TextBox14.Location = New System.Drawing.Point(250, 80)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(180, 20)
        Me.TextBox14.TabIndex = 5
        Me.Label15.Location = New System.Drawing.Point(440, 62)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 18)
        Me.Label15.Text = "Provincia"
        Me.TextBox15.Location = New System.Drawing.Point(440, 80)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(190, 20)
        Me.TextBox15.TabIndex = 6
        Me.DataGridView3.Location = New System.Drawing.Point(640, 12)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(330, 100)
        Me.DataGridView3.TabIndex = 7
        Me.GroupBox1.Controls.AddRange({Me.Label1, Me.TextBox2, Me.Label2, Me.TextBox3, Me.Label3, Me.TextBox4, Me.Label4, Me.TextBox5, Me.Label5, Me.TextBox6, Me.Label21, Me.TextBox9, Me.btnArticulo, Me.btnPrecio, Me.Label6, Me.TextBox7, Me.DataGridView1})
        Me.GroupBox1.Location = New System.Drawing.Point(12, 242)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(978, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Artículo"
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.Text = "Código"
        Me.TextBox2.Location = New System.Drawing.Point(10, 36)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 0
        Me.Label2.Location = New System.Drawing.Point(120, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.Text = "Descripción"
        Me.TextBox3.Location = New System.Drawing.Point(120, 36)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(300, 20)
        Me.TextBox3.TabIndex = 1
        Me.Label3.Location = New System.Drawing.Point(430, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 18)
        Me.Label3.Text = "Cantidad"
        Me.TextBox4.Location = New System.Drawing.Point(430, 36)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(80, 20)
        Me.TextBox4.TabIndex = 2
        Me.Label4.Location = New System.Drawing.Point(520, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 18)
        Me.Label4.Text = "Unitario"
        Me.TextBox5.Location = New System.Drawing.Point(520, 36)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(90, 20)
        Me.TextBox5.TabIndex = 3
        Me.Label5.Location = New System.Drawing.Point(620, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.Text = "Total"
        Me.TextBox6.Location = New System.Drawing.Point(620, 36)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(90, 20)
        Me.TextBox6.TabIndex = 4
        Me.Label21.Location = New System.Drawing.Point(720, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 18)
        Me.Label21.Text = "% IVA"
        Me.TextBox9.Location = New System.Drawing.Point(720, 36)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(60, 20)
        Me.TextBox9.TabIndex = 5
        Me.btnArticulo.Location = New System.Drawing.Point(790, 33)
        Me.btnArticulo.Name = "btnArticulo"
        Me.btnArticulo.Size = New System.Drawing.Size(85, 26)
        Me.btnArticulo.TabIndex = 6
        Me.btnArticulo.Text = "Agregar"
        Me.btnPrecio.Location = New System.Drawing.Point(880, 33)
        Me.btnPrecio.Name = "btnPrecio"
        Me.btnPrecio.Size = New System.Drawing.Size(85, 26)
        Me.btnPrecio.TabIndex = 7
        Me.btnPrecio.Text = "Precio"
        Me.Label6.Location = New System.Drawing.Point(10, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 18)
        Me.Label6.Text = "Buscar:"
        Me.TextBox7.Location = New System.Drawing.Point(70, 65)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(350, 20)
        Me.TextBox7.TabIndex = 8
        Me.DataGridView1.Location = New System.Drawing.Point(10, 92)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(955, 100)
        Me.DataGridView1.TabIndex = 9
        Me.GroupBox4.Controls.AddRange({Me.Label33, Me.txtCosto, Me.Label32, Me.txtRecargo, Me.Label25, Me.txtNeto, Me.Label28, Me.txtIva, Me.Label29, Me.txtLista1, Me.Label30, Me.txtDescuento, Me.Label34, Me.txtContado, Me.Button5, Me.Button6})
        Me.GroupBox4.Location = New System.Drawing.Point(300, 450)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(380, 230)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.Text = "Precio"
        Me.Label33.Location = New System.Drawing.Point(15, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 20)
        Me.Label33.Text = "Costo"
        Me.txtCosto.Location = New System.Drawing.Point(130, 22)
        Me.txtCosto.Name = "txtCosto"
        Me.txtCosto.Size = New System.Drawing.Size(100, 20)
        Me.txtCosto.TabIndex = 0
        Me.Label32.Location = New System.Drawing.Point(15, 53)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(110, 20)
        Me.Label32.Text = "Recargo %"
        Me.txtRecargo.Location = New System.Drawing.Point(130, 50)
        Me.txtRecargo.Name = "txtRecargo"
        Me.txtRecargo.Size = New System.Drawing.Size(100, 20)
        Me.txtRecargo.TabIndex = 1
        Me.Label25.Location = New System.Drawing.Point(15, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 20)
        Me.Label25.Text = "Neto"
        Me.txtNeto.Location = New System.Drawing.Point(130, 78)
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.Size = New System.Drawing.Size(100, 20)
        Me.txtNeto.TabIndex = 2
        Me.Label28.Location = New System.Drawing.Point(15, 109)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(110, 20)
        Me.Label28.Text = "IVA %"
        Me.txtIva.Location = New System.Drawing.Point(130, 106)
        Me.txtIva.Name = "txtIva"
        Me.txtIva.Size = New System.Drawing.Size(100, 20)
        Me.txtIva.TabIndex = 3
        Me.Label29.Location = New System.Drawing.Point(15, 137)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 20)
        Me.Label29.Text = "Lista 1"
        Me.txtLista1.Location = New System.Drawing.Point(130, 134)
        Me.txtLista1.Name = "txtLista1"
        Me.txtLista1.Size = New System.Drawing.Size(100, 20)
        Me.txtLista1.TabIndex = 4
        Me.Label30.Location = New System.Drawing.Point(15, 165)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 20)
        Me.Label30.Text = "Descuento %"
        Me.txtDescuento.Location = New System.Drawing.Point(130, 162)
        Me.txtDescuento.Name = "txtDescuento"
        Me.txtDescuento.Size = New System.Drawing.Size(100, 20)
        Me.txtDescuento.TabIndex = 5
        Me.Label34.Location = New System.Drawing.Point(15, 193)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(110, 20)
        Me.Label34.Text = "Contado"
        Me.txtContado.Location = New System.Drawing.Point(130, 190)
        Me.txtContado.Name = "txtContado"
        Me.txtContado.Size = New System.Drawing.Size(100, 20)
        Me.txtContado.TabIndex = 6
        Me.Button5.Location = New System.Drawing.Point(250, 150)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 30)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Guardar"
        Me.Button6.Location = New System.Drawing.Point(250, 188)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(110, 30)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Cancelar"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.Location = New System.Drawing.Point(12, 447)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(978, 300)
        Me.DataGridView2.TabIndex = 1
        Me.btnImprimir.Location = New System.Drawing.Point(12, 755)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(110, 32)
        Me.btnImprimir.TabIndex = 2
        Me.btnImprimir.Text = "Imprimir"
        Me.btnCancelar.Location = New System.Drawing.Point(130, 755)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(110, 32)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.Label22.Location = New System.Drawing.Point(700, 761)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.Text = "TOTAL:"
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(770, 758)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(150, 24)
        '
        'Remitos
        '
        Me.ClientSize = New System.Drawing.Size(1000, 800)
        Me.Controls.AddRange({Me.GroupBox4, Me.Label8, Me.txtRemito, Me.Label16, Me.txtFecha, Me.RadioContado, Me.RadioCtaCte, Me.txtVacio, Me.GroupBox8, Me.GroupBox2, Me.GroupBox1, Me.DataGridView2, Me.btnImprimir, Me.btnCancelar, Me.Label22, Me.lblTotal})
        Me.KeyPreview = True
        Me.Name = "Remitos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Remitos"
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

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
