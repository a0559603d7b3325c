''' <summary>
''' Turns a string into another string by multiplying each character code by a key number, modulo
''' 65536, and reverses this with the key's inverse. The key comes from the first four characters of
''' the password. KeyFromPassword sums their codes, then checkprime is called while the key is
''' lowered by one until it is prime. The key string, key and prime flag live in fields that persist
''' between calls.
''' </summary>
Public Class ClsCrypt
    Private strmsg As String ' This is Original Message
    Private strkey As String
    Private encryptKey As Int32
    Private decryptKey As Int32
    Private prime As Int32
    Private cnt As Int32
    Private val As Int32
    Private enmsg As String 'This is the Encrypted Message
    Private demsg As String

    Public Function EncryptByPassword(ByVal password As String, _
                                  ByVal msg As String) As String
        enmsg = ""
        ' With an empty password, strkey keeps whatever an earlier call on this instance stored;
        ' it is Nothing only before any key has been set.
        If password.Length > 0 Then
            strkey = password.Substring(0, Math.Min(4, password.Length))
        End If
        ' Without a key there is nothing to turn the text with, so it is given back as it is.
        If strkey Is Nothing Then Return msg
        Me.strmsg = msg
        Me.encryptKey = KeyFromPassword(strkey)
        Me.prime = checkprime(Me.encryptKey)
        ' Example: password "ab" sums to 97 + 98 = 195, which divides by 3, so the loop lowers it
        ' through 194 to the prime 193. The character 'A' (65) then encrypts to 65 × 193 = 12545.
        Do While prime <> 0
            Me.encryptKey -= 1
            Me.prime = checkprime(Me.encryptKey)
        Loop

        For cnt As Integer = 0 To Me.strmsg.Length - 1
            ' The product is taken modulo 65536, so that every character fits in one character.
            Me.val = (Convert.ToInt64((Me.strmsg(cnt))) * Me.encryptKey) Mod 65536
            enmsg = enmsg & Convert.ToChar(Me.val)
        Next
        Return enmsg
    End Function

    Public Function DecryptByPassword(ByVal password As String, _
                                  ByVal enmsg As String) As String
        demsg = ""
        If password.Length > 0 Then
            strkey = password.Substring(0, Math.Min(4, password.Length))
        End If
        If strkey Is Nothing Then Return enmsg
        Me.strmsg = enmsg
        Me.encryptKey = KeyFromPassword(strkey)
        Me.prime = checkprime(Me.encryptKey)
        Do While prime <> 0
            Me.encryptKey -= 1
            Me.prime = checkprime(Me.encryptKey)
        Loop
        ' The key's inverse modulo 65536 turns each character back.
        Me.decryptKey = 1
        ' A prime above 2 is odd, and every odd number has an inverse modulo 65536, so stepping
        ' through odd candidates from 1 ends at that inverse.
        Do While (CLng(Me.decryptKey) * Me.encryptKey) Mod 65536 <> 1
            Me.decryptKey += 2
        Loop

        For cnt As Integer = 0 To enmsg.Length - 1
            Me.val = (Convert.ToInt64(Me.strmsg(cnt)) * Me.decryptKey) Mod 65536
            demsg = demsg & Convert.ToChar(Me.val)
        Next
        Return demsg
    End Function

    Public Function KeyFromPassword(ByVal strkey As String) As Int32
        Try
            Dim key As Int32
            For Each s As Char In strkey
                key = key + Convert.ToInt32(s)
            Next
            Return key
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Public Function checkprime(ByVal numb As Integer) As Int32
        Try
            ' For numb of 2 or less the loop never runs, so the value already held in Me.prime is
            ' returned unchanged.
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
