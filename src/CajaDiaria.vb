''' <summary>
''' Payment split of a cash note: Remitos shows the note's total in lblImporte and, once the split
''' is accepted, GuardarCajaDiaria reads it from this form.
''' </summary>
Public Class CajaDiaria
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GuardarCajaDiaria saves this label's text as the note total, unchanged, so whatever text
    ''' Remitos puts here is what gets stored.
    ''' </summary>
    Friend WithEvents lblImporte As Label
    Friend WithEvents txtContado As TextBox
    Friend WithEvents txtTransferencia As TextBox
    Friend WithEvents txtDebito As TextBox
    Friend WithEvents txtCredito As TextBox
    Friend WithEvents txtCheques As TextBox
    Friend WithEvents txtOtros As TextBox
    Friend WithEvents btnAceptar As Button

    Public Sub New()
        Me.lblImporte = New System.Windows.Forms.Label()
        Me.txtContado = New System.Windows.Forms.TextBox()
        Me.txtTransferencia = New System.Windows.Forms.TextBox()
        Me.txtDebito = New System.Windows.Forms.TextBox()
        Me.txtCredito = New System.Windows.Forms.TextBox()
        Me.txtCheques = New System.Windows.Forms.TextBox()
        Me.txtOtros = New System.Windows.Forms.TextBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        ' campos and nombres pair by index, campos(i) getting the caption nombres(i), so a new
        ' payment box needs its caption at the same position in both arrays.
        Dim campos As Control() = {Me.lblImporte, Me.txtContado, Me.txtTransferencia, Me.txtDebito, Me.txtCredito, Me.txtCheques, Me.txtOtros}
        Dim nombres = {"Importe:", "Contado:", "Transferencia:", "Débito:", "Crédito:", "Cheques:", "Otros:"}
        Dim y = 12
        For i = 0 To campos.Length - 1
            Dim campo = campos(i)
            Me.Controls.Add(New Label() With {.Text = nombres(i), .Location = New System.Drawing.Point(12, y + 3)})
            campo.Location = New System.Drawing.Point(120, y)
            campo.Size = New System.Drawing.Size(120, 20)
            Me.Controls.Add(campo)
            ' Rows are 28 pixels apart: seven rows starting at 12 put the last at 180 and leave y
            ' at 208, where the button goes.
            y += 28
        Next
        ' With DialogResult OK on the button, a click closes a ShowDialog call with OK and no
        ' Click handler is needed; AcceptButton makes Enter do the same.
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.Location = New System.Drawing.Point(140, y)
        Me.btnAceptar.Size = New System.Drawing.Size(100, 28)
        Me.btnAceptar.Text = "Aceptar"
        Me.Controls.Add(Me.btnAceptar)
        Me.AcceptButton = Me.btnAceptar
        Me.ClientSize = New System.Drawing.Size(255, y + 40)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caja Diaria"
    End Sub

    ' Each time it opens, the whole total is proposed as cash, and no earlier Aceptar stands.
    Private Sub CajaDiaria_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Hiding also raises this event, and returning then keeps the typed amounts, so they can
        ' still be read after the dialog closes.
        If Not Visible Then Return
        DialogResult = DialogResult.None
        txtContado.Text = lblImporte.Text
        For Each campo In {txtTransferencia, txtDebito, txtCredito, txtCheques, txtOtros}
            campo.Text = "0"
        Next
    End Sub
End Class
