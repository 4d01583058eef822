<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class formListaCtaCteDet
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dataCtasCtes = New MelmeTix.dataCtasCtes()
        Me.CtasCtesDetallesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.CtasCtesDetallesTableAdapter = New MelmeTix.dataCtasCtesTableAdapters.CtasCtesDetallesTableAdapter()
        Me.btnPdf = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        CType(Me.dataCtasCtes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtasCtesDetallesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.CtasCtesDetallesBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "MelmeTix.impreListaCtaCteDet.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 0
        '
        'dataCtasCtes
        '
        Me.dataCtasCtes.DataSetName = "dataCtasCtes"
        Me.dataCtasCtes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CtasCtesDetallesBindingSource
        '
        Me.CtasCtesDetallesBindingSource.DataMember = "CtasCtesDetalles"
        Me.CtasCtesDetallesBindingSource.DataSource = Me.dataCtasCtes
        '
        'CtasCtesDetallesTableAdapter
        '
        Me.CtasCtesDetallesTableAdapter.ClearBeforeFill = True
        '
        'btnPdf
        '
        Me.btnPdf.BackColor = System.Drawing.Color.DarkGray
        Me.btnPdf.BackgroundImage = My.Resources.Resources.pdf
        Me.btnPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPdf.Location = New System.Drawing.Point(27, 55)
        Me.btnPdf.Name = "btnPdf"
        Me.btnPdf.Size = New System.Drawing.Size(48, 48)
        Me.btnPdf.TabIndex = 127
        Me.btnPdf.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.DarkGray
        Me.btnImprimir.BackgroundImage = My.Resources.Resources.print
        Me.btnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(907, 55)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(48, 48)
        Me.btnImprimir.TabIndex = 128
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'formListaCtaCteDet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnPdf)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formListaCtaCteDet"
        Me.Text = "Listado Cuentas Corrientes Detalles"
        CType(Me.dataCtasCtes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CtasCtesDetallesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents CtasCtesDetallesBindingSource As BindingSource
    Friend WithEvents dataCtasCtes As dataCtasCtes
    Friend WithEvents CtasCtesDetallesTableAdapter As dataCtasCtesTableAdapters.CtasCtesDetallesTableAdapter
    Friend WithEvents btnPdf As Button
    Friend WithEvents btnImprimir As Button
End Class
