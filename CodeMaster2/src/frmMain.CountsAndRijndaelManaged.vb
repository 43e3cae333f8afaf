Option Compare Text
Option Infer On

Imports System.Security.Cryptography
Imports System.Text

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents lbl3 As System.Windows.Forms.Label

    Private WithEvents Watcher As System.IO.FileSystemWatcher

    ''' <summary>
    ''' A CR LF line break counts as two characters.
    ''' </summary>
    Public Function CountCharacters(ByVal text As String) As Integer
        Return text.Length
    End Function


    Public Sub UpdateDispayCipherText()
        lblOutputWord.Text = CountWords(txtCipherText.Text) & " words"
    End Sub

    ''' <summary>
    ''' Words are runs between spaces, CR, LF and tabs, with empty pieces dropped: "a  b" followed
    ''' by CR LF and "c" gives 3, and text of blanks only gives 0.
    ''' </summary>
    Function CountWords(ByVal text As String) As Integer
        If text = "" Then
            Return 0
        Else
            ' Use Split to break the string into an array of words.
            Return text.Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries).Count
        End If
    End Function

    Sub RijndaelManaged()
        Dim RijndaelCSP As New System.Security.Cryptography.RijndaelManaged
        ' 128-bit key derived from the key text.
        Dim md5CSP As New MD5CryptoServiceProvider
        ' MD5 yields 16 bytes, so the key is 128 bits; ASCII turns each non-ASCII key character
        ' into '?'.
        RijndaelCSP.Key = md5CSP.ComputeHash(ASCIIEncoding.ASCII.GetBytes(txtKey1.Text))

        ' ECB takes no IV, so the same text and key always give the same output.
        RijndaelCSP.Mode = CipherMode.ECB

        ' Create an Encryptor to encrypt txtPlainText.
        Dim encryptor As ICryptoTransform = RijndaelCSP.CreateEncryptor()

        ' Encode the txtPlainText into a byte array.
        Dim bytesToEncrypt As Byte() = Encoding.UTF8.GetBytes(txtPlainText.Text)
        ' The default PKCS7 padding fills whole 16-byte blocks: 5 UTF-8 bytes become one block,
        ' which shows as 24 Base64 characters.
        txtCipherText.Text = Convert.ToBase64String(encryptor.TransformFinalBlock(bytesToEncrypt, 0, bytesToEncrypt.Length))
    End Sub
End Class
