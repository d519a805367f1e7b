Public Class claseValidarAutorizaciones

    ' La licencia no está activa sin clave o sin ningún sistema autorizado.
    Public Sub Validar_Autorizaciones()
        If modClaveLicencia = "" Or InStr(modAutorizaciones, "1") = 0 Then
            mSta = "0"
        End If
    End Sub
End Class
