''' <summary>
''' A modal dialog that collects an NRT, accepting only digit key presses, and checks it against the
''' checkRegisterNRT web service. The dialog closes with OK only when the service reports success.
''' Cancelling closes it with Cancel, but only after the user confirms. The caller reads
''' DialogResult and txtNRT.Text once the dialog has closed.
''' </summary>
Public Class EntrarNRT

    Private Sub txtNIF_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNRT.KeyPress
        If Not IsNumeric(e.KeyChar) Then
            If Not e.KeyChar = ControlChars.Back Or Not e.KeyChar = ControlChars.Back Then
                MsgBox("Només s'accepten caràcters numèrics")
                ' Setting Handled stops the rejected character from reaching the text box.
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub bAcceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAcceptar.Click
        If validarNIF() Then
            ' Assigning DialogResult closes the modal dialog. When validation fails, the dialog
            ' stays open so the user can try again.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub bCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancelar.Click
        If MsgBox("Segur que vol sortir?" & vbCrLf & "Es cancel·larà el procés d'actualització i per la nova versió entrar el NRT és imprescindible. Sense aquest camp no es podrà accedir al programa HermesG2.", vbYesNo) = MsgBoxResult.Yes Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Public Function validarNIF() As Boolean
        Dim myJsonWS As New JSONWebServices
        Try
            Dim resposta As JSONResponse = myJsonWS.executarServeiWeb("checkRegisterNRT", "{""NRT"":""" + txtNRT.Text.ToString + """}", GetType(JSONResponse))
            ' Only these two failure messages get a specific notice. Any other failure returns
            ' False without a message.
            If Not resposta.success Then
                If resposta.msg = "NRT doesn't exist" Then
                    MsgBox("Aquest NRT no apreix al nostre registre de clients d'Hermes G2.")
                ElseIf resposta.msg = "Already registered" Then
                    MsgBox("Aquest NRT ja s'ha registrat.")
                End If
            End If
            Return resposta.success
        Catch ex As Exception
            ' Any exception counts as a connection failure, including one while reading the reply.
            MsgBox("Error de connexió a Internet. Detall tècnic " & ex.Message)
            Return False
        End Try
    End Function

    Private Sub EntrarNRT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing Enter runs the same validation as clicking bAcceptar.
        Me.AcceptButton = Me.bAcceptar

    End Sub
End Class
