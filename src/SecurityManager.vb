Imports System.Text
Imports System.IO
Imports System.Security.Cryptography

Public Class SecurityManager
    ''' <summary>
    ''' Hashed entries are stored as "PBKDF2:iterations:salt:hash", with salt and hash in Base64.
    ''' VerifyHash reads the iteration count from the entry, so changing HASH_ITERATIONS only
    ''' affects new hashes.
    ''' </summary>
    Private Const HASH_PREFIX As String = "PBKDF2:"
    Private Const HASH_ITERATIONS As Integer = 10000
    Private Const SALT_SIZE As Integer = 16
    Private Const HASH_SIZE As Integer = 32

    Public loginFailed As Boolean

    ''' <summary>
    ''' Any decoding error, such as text that is not Base64, yields an empty string, which callers
    ''' handle like an empty stored password.
    ''' </summary>
    Private Function Base64Decode(ByVal Texte As String) As String
        Try
            Return Encoding.Default.GetString(Convert.FromBase64String(Texte))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Function Base64Encode(ByVal Texte As String) As String
        Try
            Return Convert.ToBase64String(Encoding.Default.GetBytes(Texte))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Private Sub InitPasswordDB()
        If Not File.Exists(Var.FILE_PREFERENCE_PASSWORD) Then
            ' A new file holds the encoded empty password, which IsPasswordSet reports as not set.
            File.WriteAllText(Var.FILE_PREFERENCE_PASSWORD, Base64Encode(""))
        End If
    End Sub

    Private Function GetPassword() As String
        ' Trim drops a trailing newline or spaces so the prefix test and the Base64 decoding see
        ' only the stored text.
        Return File.ReadAllText(Var.FILE_PREFERENCE_PASSWORD).Trim()
    End Function

    Private Function IsHashed(ByVal stored As String) As Boolean
        Return stored.StartsWith(HASH_PREFIX, StringComparison.Ordinal)
    End Function

    Private Function HashPassword(ByVal password As String) As String
        ' A fresh 16-byte random salt per call means the same password gives a different entry
        ' each time, so entries can only be compared through VerifyHash.
        Dim salt(SALT_SIZE - 1) As Byte
        Using rng As New RNGCryptoServiceProvider()
            rng.GetBytes(salt)
        End Using
        Using kdf As New Rfc2898DeriveBytes(password, salt, HASH_ITERATIONS)
            Return HASH_PREFIX & HASH_ITERATIONS.ToString() & ":" & Convert.ToBase64String(salt) & ":" & Convert.ToBase64String(kdf.GetBytes(HASH_SIZE))
        End Using
    End Function

    Private Function VerifyHash(ByVal password As String, ByVal stored As String) As Boolean
        ' Base64 never contains ':', so a well-formed entry splits into exactly iterations, salt
        ' and hash.
        Dim parts() As String = stored.Substring(HASH_PREFIX.Length).Split(":"c)
        If parts.Length <> 3 Then Return False
        Dim iterations As Integer
        If Not Integer.TryParse(parts(0), iterations) OrElse iterations <= 0 Then Return False
        Try
            Dim salt() As Byte = Convert.FromBase64String(parts(1))
            Dim expected() As Byte = Convert.FromBase64String(parts(2))
            ' Without this check an empty hash would skip the loop below, leaving diff at 0 and
            ' accepting any password.
            If expected.Length = 0 Then Return False
            Dim actual() As Byte
            Using kdf As New Rfc2898DeriveBytes(password, salt, iterations)
                actual = kdf.GetBytes(expected.Length)
            End Using
            Dim diff As Integer = 0
            ' Accumulates differences over every byte instead of returning at the first mismatch.
            ' For example, bytes 0x0F and 0x0E XOR to 1, so diff ends non-zero.
            For i As Integer = 0 To expected.Length - 1
                diff = diff Or (CInt(expected(i)) Xor CInt(actual(i)))
            Next
            Return diff = 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub SetNewPassword(ByVal newPassword As String)
        Dim _NewStoredpwd As String
        ' Nothing or an empty string clears the password by storing the encoded empty value rather
        ' than a hash.
        If newPassword Is Nothing OrElse newPassword = "" Then
            _NewStoredpwd = Base64Encode("")
        Else
            _NewStoredpwd = HashPassword(newPassword)
        End If
        File.WriteAllText(Var.FILE_PREFERENCE_PASSWORD, _NewStoredpwd)
    End Sub

    Public Function IsPasswordSet() As Boolean
        Dim stored As String = GetPassword()
        If IsHashed(stored) Then Return True
        If Base64Decode(stored) = "" Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function IsPasswordValid(ByVal password As String) As Boolean
        Dim stored As String = GetPassword()
        If password Is Nothing Then password = ""
        If IsHashed(stored) Then Return VerifyHash(password, stored)

        ' An entry without the prefix is read as Base64 text. When it matches a non-empty
        ' password, the entry is rehashed in the PBKDF2 format; a failure while writing that is
        ' ignored, so the login still succeeds.
        Dim CurrentPassword As String = Base64Decode(stored)
        If CurrentPassword = password Then
            If CurrentPassword <> "" Then
                Try : SetNewPassword(password) : Catch ex As Exception : End Try
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only makes sure the password file exists; nothing is read until a method needs it.
    ''' </summary>
    Public Sub New()
        Try
            InitPasswordDB()
        Catch ex As Exception
            MessageBox.Show("Impossible de creer la base de donnée security" & vbCrLf & "DivX Manager va s'arreter.", "Erreur fatale", MessageBoxButtons.OK, MessageBoxIcon.Error)
            My.Forms.DivXManager.Close()
        End Try
    End Sub
End Class
