Imports System.Windows.Forms
Namespace Security
Public Class License
    ''' <summary>
    ''' Only the volume serial from GetVolumeInformation is used; the label and file-system buffers
    ''' are filled and then ignored. The absolute value is reduced modulo 2^28, which keeps the
    ''' result below 268435456; for example, 300000000 becomes 31564544.
    ''' </summary>
    Private Function GetSerialNumber(ByRef DriveValue As String) As Integer
        Dim Serial As Long
        Dim VolumeSerialNumber As Integer
        Dim HDLabel As String = New String(Chr(0), 255)
        Dim NFS As String = New String(Chr(0), 255)
        Dim RetVal As Integer
        RetVal = Utils.Utils.GetVolumeInformation(DriveValue, HDLabel, Len(HDLabel), VolumeSerialNumber, 0, 0, NFS, Len(NFS))
        Serial = Math.Abs(VolumeSerialNumber)
        Serial = Serial Mod (2 ^ 28)
        Return Serial
    End Function

    ''' <summary>
    ''' Adds 3 to each decimal digit, wrapping past 9, then reads the digits back as a number,
    ''' converts it to uppercase hex and reverses it. For example, 123 becomes "456", which is 1C8
    ''' in hex and is returned as "8C1". A leading 0 produced by the shift is lost when the digits
    ''' are read back as a number.
    ''' </summary>
    Private Function Crypt(ByVal Value As Integer) As String
        Dim Serial As Integer
        Dim Res As String = String.Empty
        Dim a As String = Value.ToString
        Dim b As String
        For Ctr As Integer = 0 To a.Length - 1
            Serial = CInt(a.Substring(Ctr, 1)) + 3
            If Serial >= 10 Then Serial -= 10
            Res &= Serial.ToString
        Next
        Serial = CInt(Res)
        Res = Hex(Serial)
        b = String.Empty
        For Ctr As Integer = Res.Length - 1 To 0 Step -1
            b &= Res.Substring(Ctr, 1)
        Next
        Return b
    End Function

    ''' <summary>
    ''' Shifts each hex digit up by 3 at even positions and by 5 at odd positions, modulo 16, then
    ''' reverses the string. For example, "8C1" becomes "B14" and is returned as "41B". CheckLicense
    ''' undoes exactly these steps.
    ''' </summary>
    Public Function CreateLicense(ByVal Value As String) As String
        Dim Crypted As String = String.Empty
        Dim a As String = Value
        Dim tt As Integer
        For Ctr As Integer = 0 To a.Length - 1
            ' CInt rounds the x.5 values from odd Ctr to an even number, so this equality holds
            ' only for even Ctr.
            If CInt(Ctr / 2) * 2 = Ctr Then
                tt = Convert.ToInt32(a.Substring(Ctr, 1), 16) + 3
            Else
                tt = Convert.ToInt32(a.Substring(Ctr, 1), 16) + 5
            End If
            If tt >= 16 Then tt -= 16
            Crypted += Hex(tt)
        Next
        a = String.Empty
        For Ctr As Integer = Crypted.Length - 1 To 0 Step -1
            a &= Crypted.Substring(Ctr, 1)
        Next
        Return a
    End Function
    ''' <summary>
    ''' Reverses the key and subtracts 3 or 5 by position, modulo 16. For example, "41B" gives back
    ''' "8C1", which is then compared with this machine's value. Any non-hex character makes Convert
    ''' throw, which returns False.
    ''' </summary>
    Public Function CheckLicense(ByVal Value As String) As Boolean
        Try
            Dim Crypted, t As String
            Dim tt As Integer
            Crypted = String.Empty
            For Ctr As Integer = Value.Length - 1 To 0 Step -1
                Crypted &= Value.Substring(Ctr, 1)
            Next
            t = String.Empty
            For Ctr As Integer = 0 To Crypted.Length - 1
                If CInt(Ctr / 2) * 2 = Ctr Then
                    tt = Convert.ToInt32(Crypted.Substring(Ctr, 1), 16) - 3
                Else
                    tt = Convert.ToInt32(Crypted.Substring(Ctr, 1), 16) - 5
                End If
                If tt < 0 Then tt += 16
                t += Hex(tt)
            Next
            Crypted = GetCryptData()
            ' Both sides come from Hex, so the comparison always sees uppercase digits.
            Return Crypted = t
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Function GetCryptData() As String
        ' The license is tied to the C: volume only.
        Return Crypt(GetSerialNumber("C:\"))
    End Function

    Function IsValidEmail(ByVal Email As String) As Boolean
        Dim strRegex As String = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$"
        Dim re As New System.Text.RegularExpressions.Regex(strRegex, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Return re.IsMatch(Email)
    End Function
End Class
End Namespace
