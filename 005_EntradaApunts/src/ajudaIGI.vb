''' <summary>
''' Dialog showing a rate, a base and the resulting amount as two-decimal text; each setter stores
''' its field and refreshes its textbox, and editing the base recalculates the amount.
''' </summary>
Public Class ajudaIGI

    Private mIgiValor As Double
    Property igiValor() As Double
        Get
            Return mIgiValor
        End Get
        Set(ByVal value As Double)
            mIgiValor = value
            txtIGI.Text = value.ToString("N2")
        End Set
    End Property

    Private mBase As Double
    Property base() As Double
        Get
            Return mBase
        End Get
        Set(ByVal value As Double)
            mBase = value
            txtBase.Text = value.ToString("N2")
        End Set
    End Property

    Private mImportIGI As Double
    Property importIGI() As Double
        Get
            Return mImportIGI
        End Get
        Set(ByVal value As Double)
            mImportIGI = value
            txtImportIGI.Text = value.ToString("N2")
        End Set
    End Property

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Setting DialogResult closes a form shown with ShowDialog and returns OK to the caller.
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub txtBase_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBase.Validated
        Try
            ' Implicit String-to-Double conversion; unconvertible text throws, so the base falls
            ' back to 0.
            mBase = txtBase.Text
        Catch ex As Exception
            mBase = 0
        End Try
        txtBase.Text = mBase.ToString("N2")
        ' The rate is a percentage: base 200 at 4.5 gives 9.00. Setting base through the property
        ' does not recalculate.
        mImportIGI = mBase * mIgiValor / 100
        txtImportIGI.Text = mImportIGI.ToString("N2")
    End Sub
End Class
