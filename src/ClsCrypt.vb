Public Class ClsCrypt
    Private strmsg As String ' This is Original Message
    Private strkey As String
    Private keye As Int32
    Private keyed As Int32
    Private prime As Int32
    Private cnt As Int32
    Private val As Int32
    Private enmsg As String 'This is the Encrypted Message
    Private delb As String

    Public Function EncryptbyPass(ByVal keye As String, _
                                  ByVal msg As String) As String
        enmsg = ""
        If keye.Length > 0 Then
            strkey = keye.Substring(0, Math.Min(4, keye.Length))
        End If
        ' Without a key there is nothing to turn the text with, so it is given back as it is.
        If strkey Is Nothing Then Return msg
        Me.strmsg = msg
        Me.keye = keyEncDecfun(strkey)
        Me.prime = checkprime(Me.keye)
        Do While prime <> 0
            Me.keye -= 1
            Me.prime = checkprime(Me.keye)
        Loop

        For cnt As Integer = 0 To Me.strmsg.Length - 1
            ' The product is taken modulo 65536, so that every character fits in one character.
            Me.val = (Convert.ToInt64((Me.strmsg(cnt))) * Me.keye) Mod 65536
            enmsg = enmsg & Convert.ToChar(Me.val)
        Next
        Return enmsg
    End Function

    Public Function DecryptBypass(ByVal keye As String, _
                                  ByVal enmsg As String) As String
        delb = ""
        If keye.Length > 0 Then
            strkey = keye.Substring(0, Math.Min(4, keye.Length))
        End If
        If strkey Is Nothing Then Return enmsg
        Me.strmsg = enmsg
        Me.keye = keyEncDecfun(strkey)
        Me.prime = checkprime(Me.keye)
        Do While prime <> 0
            Me.keye -= 1
            Me.prime = checkprime(Me.keye)
        Loop
        ' The key's inverse modulo 65536 turns each character back.
        Me.keyed = 1
        Do While (CLng(Me.keyed) * Me.keye) Mod 65536 <> 1
            Me.keyed += 2
        Loop

        For cnt As Integer = 0 To enmsg.Length - 1
            Me.val = (Convert.ToInt64(Me.strmsg(cnt)) * Me.keyed) Mod 65536
            delb = delb & Convert.ToChar(Me.val)
        Next
        Return delb
    End Function

    Public Function keyEncDecfun(ByVal strkey As String) As Int32
        Try
            Dim key As Int32
            Dim cnt As Int16
            For Each s As Char In strkey
                key = key + Convert.ToInt32(s)
                cnt = cnt + 1
            Next
            Return key
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Public Function checkprime(ByVal numb As Integer) As Int32
        Try
            For i As Int32 = 2 To numb - 1
                If numb Mod i = 0 Then
                    Me.prime = 1
                    Exit For
                Else
                    Me.prime = 0
                End If
            Next
            Return prime
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

End Class
