Imports System.IO.Compression
Imports System.Security.Cryptography
Imports nUpdate
Imports nUpdate.Internal.Core

Namespace pasGenHelper
''' <summary>
''' Generates and scores passwords, encrypts and decrypts stored entries with AES, and keeps the
''' user's DataSet in a GZip-compressed XML file named pasGenData in the roaming application data
''' folder. pwEncryption and pwDecryption derive the key and IV from the master password in the same
''' order, so each can read what the other wrote. Each also stores its last result in a field that
''' the strEncrypted or strDecrypted property returns. checkStart and LoadDataSet both depend on
''' whether the data file exists, and SaveDataSet creates that file.
''' </summary>
Public Class pasGenFunc
    Dim m_appLang As String
    Dim m_strEncrypted As String
    Dim m_strDecrypted As String
    Dim m_datPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    ''' <summary>
    ''' Built once from m_datPath, so every load, save and first-start check uses this one path.
    ''' </summary>
    Dim m_dataFile As New IO.FileInfo(m_datPath & "\pasGenData")

    Public ReadOnly Property strEncrypted As String
        Get
            Return m_strEncrypted
        End Get
    End Property

    Public ReadOnly Property strDecrypted As String
        Get
            Return m_strDecrypted
        End Get
    End Property

    ''' <summary>
    ''' Scores from 0 to 5: one point for each character class present, plus one when pwLength is at
    ''' least 8. pwLength is the caller's value, not strPassword.Length. For example, "abc1" with
    ''' pwLength 4 scores 2 (lowercase and digit). An empty password scores 0 or 1.
    ''' </summary>
    Public Function CheckPasswordStrength(pwLength As Integer, strPassword As String) As Integer
        Dim isLowerCase As Boolean = False
        Dim isUpperCase As Boolean = False
        Dim isNumeric As Boolean = False
        Dim isSpecial As Boolean = False
        Dim pwStrength As Integer
        For Each myChar As Char In strPassword
            If myChar >= "a"c AndAlso myChar <= "z"c Then
                isLowerCase = True
            ElseIf myChar >= "A"c AndAlso myChar <= "Z"c Then
                isUpperCase = True
            ElseIf myChar >= "0"c AndAlso myChar <= "9"c Then
                isNumeric = True
            Else
                isSpecial = True
            End If
        Next
        pwStrength = 0
        If isLowerCase Then pwStrength += 1
        If isUpperCase Then pwStrength += 1
        If isNumeric Then pwStrength += 1
        If isSpecial Then pwStrength += 1
        If pwLength >= 8 Then pwStrength += 1
        Return pwStrength
    End Function
    Public Function CreatePassword(pwLength As Integer, Optional AllChar As String = "ABCDEFGHJKLMNOPQRSTUVWXYZabcdefghijkmnopqrstuvwxyz0123456789!@$?_-[](){}=§$%#&/") As String
        Dim r As New RNGCryptoServiceProvider
        ' Repeats the character set pwLength times and draws one independent index from each copy.
        ' A pwLength of 0 gives an empty string.
        Return New String(Enumerable.Repeat(AllChar, pwLength).Select(Function(s) s(NextIndex(r, s.Length))).ToArray())
    End Function
    ''' <summary>
    ''' Rejection sampling keeps the choice uniform. For maxValue 10, 2^32 mod 10 is 6, so the limit
    ''' is 4294967290. Values at or above it are redrawn, which leaves equal counts for each
    ''' remainder from 0 to 9.
    ''' </summary>
    Private Shared Function NextIndex(rng As RandomNumberGenerator, maxValue As Integer) As Integer
        ' A set of one character needs no random bytes, and this also guards the Mod against zero.
        If maxValue <= 1 Then Return 0
        Dim buffer(3) As Byte
        Dim limit As ULong = 4294967296UL - (4294967296UL Mod CULng(maxValue))
        Dim value As ULong
        Do
            rng.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod CULng(maxValue))
    End Function
    Public Sub checkStart()
        If (m_dataFile.Exists) Then
            My.Settings.firstStart = False
        Else
            My.Settings.firstStart = True
        End If
    End Sub
    ''' <summary>
    ''' also handles the decompression
    ''' </summary>
    ''' <param name="myDS"></param>
    Public Sub LoadDataSet(myDS As DataSet)
        ' Cleared first, so when the file is missing the caller gets an empty DataSet rather than
        ' stale rows.
        myDS.Clear()
        If (m_dataFile.Exists) Then
            Using fileStream As New IO.FileStream(m_dataFile.FullName, IO.FileMode.Open)
                Using compressionStream As New GZipStream(fileStream, CompressionMode.Decompress)
                    myDS.ReadXml(compressionStream)
                End Using
            End Using
        End If
    End Sub
    ''' <summary>
    ''' also handles the compression - for the DataSet it need to be saved before the compression started
    ''' </summary>
    ''' <param name="myDS"></param>
    Public Sub SaveDataSet(myDS As DataSet)
        ' FileMode.Create truncates any existing file, so a write that fails partway can leave it
        ' incomplete.
        Using fileStream As New IO.FileStream(m_dataFile.FullName, IO.FileMode.Create)
            Using compressionStream As New GZipStream(fileStream, CompressionMode.Compress)
                myDS.WriteXml(compressionStream)
            End Using
        End Using
        ' Runs only after both streams are disposed and the GZip data is flushed, so rows stay
        ' marked as changed if writing throws.
        myDS.AcceptChanges()
    End Sub
    Public Function MD5StringHash(strString As String) As String
        Dim objMD5 As New MD5CryptoServiceProvider
        Dim arrData() As Byte
        Dim arrHash() As Byte
        Dim i As Integer
        Dim strReturn As String = ""
        Dim tmpStr As String = ""
        'String auf MD5-Hash umrechnen:
        arrData = System.Text.Encoding.ASCII.GetBytes(strString)
        arrHash = objMD5.ComputeHash(arrData)
        For i = 0 To arrHash.Length - 1
            ' Hex returns uppercase digits without a leading zero, so byte 10 gives "A", which is
            ' padded to "0A". The result is always 32 characters.
            tmpStr = Hex(arrHash(i))
            If Len(tmpStr) = 1 Then tmpStr = "0" & tmpStr
            strReturn = strReturn & tmpStr
        Next i
        Return strReturn
    End Function
    Public Function pwEncryption(keySize As Integer, plainText As String, cryptPW As String) As String
        ' A new random salt for each entry, and so a new key and IV; it is stored as "salt:ciphertext".
        Dim rfc As New Rfc2898DeriveBytes(cryptPW, 16)
        Dim myAES As New AesManaged
        myAES.KeySize = keySize
        myAES.BlockSize = 128
        ' The key and then the IV come from one derived byte stream, so pwDecryption must read
        ' them in this same order. For a keySize of 256 that is 32 bytes of key, then 16 bytes of
        ' IV.
        myAES.Key = rfc.GetBytes(myAES.KeySize \ 8)
        myAES.IV = rfc.GetBytes(myAES.BlockSize \ 8)

        Dim memoryStream As New IO.MemoryStream()
        Dim cryptoStream = New CryptoStream(memoryStream, myAES.CreateEncryptor(), CryptoStreamMode.Write)
        Dim bytes = System.Text.Encoding.UTF8.GetBytes(plainText)
        cryptoStream.Write(bytes, 0, bytes.Length)
        cryptoStream.FlushFinalBlock()
        cryptoStream.Close()
        m_strEncrypted = System.Convert.ToBase64String(rfc.Salt) & ":" & System.Convert.ToBase64String(memoryStream.ToArray())
        memoryStream.Close()
        myAES.Clear()
        Return m_strEncrypted
    End Function
    Public Function pwDecryption(keySize As Integer, cipherText As String, cryptPW As String) As String
        ' Entries stored without their own salt (no "salt:" in front) were encrypted with this fixed one.
        Dim parts = cipherText.Split(":"c)
        ' Base64 never contains ':', so exactly two parts means the salted "salt:ciphertext" form.
        ' Otherwise parts.Last() is taken as the ciphertext.
        Dim salt = If(parts.Length = 2, Convert.FromBase64String(parts(0)), System.Text.Encoding.UTF8.GetBytes("eR2IYQ/BvOoV4Vc9hLfcb4xgO4SDCQJpBciZPcwOx3d+sW9w6oLNNTiQqrB+Uo/g3E5muWHO0CA/vvQiGil4tg=="))
        Dim rfc As New Rfc2898DeriveBytes(cryptPW, salt)
        Dim myAES As New AesManaged
        myAES.KeySize = keySize
        myAES.BlockSize = 128
        myAES.Key = rfc.GetBytes(myAES.KeySize \ 8)
        myAES.IV = rfc.GetBytes(myAES.BlockSize \ 8)

        Dim memoryStream As New IO.MemoryStream
        Dim cryptoStream = New CryptoStream(memoryStream, myAES.CreateDecryptor(), CryptoStreamMode.Write)
        ' Bad Base64 in the ciphertext, or a wrong password that breaks the padding, ends in the
        ' Catch. The caller then gets the message text instead of an exception.
        Try
            Dim bytes = Convert.FromBase64String(parts.Last())
            cryptoStream.Write(bytes, 0, bytes.Length)
            cryptoStream.FlushFinalBlock()
            cryptoStream.Close()
            m_strDecrypted = System.Text.Encoding.UTF8.GetString(memoryStream.ToArray())
            memoryStream.Close()
            myAES.Clear()
        Catch ex As Exception
            m_strDecrypted = "Not to decrypt! - wrong Password?"
        End Try
        Return m_strDecrypted
    End Function
    Public Sub SetLanguage()
        m_appLang = My.Settings.appLanguage
        Dim myLangInfo As Globalization.CultureInfo
        ' An unknown culture name throws, so the Catch is what sends the program back to en-US.
        Try
            myLangInfo = New Globalization.CultureInfo(m_appLang)
            If myLangInfo Is Nothing Then
                m_appLang = "en-US"
                myLangInfo = New Globalization.CultureInfo(m_appLang)
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.msgLangID, My.Resources.msgTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            m_appLang = "en-US"
            myLangInfo = New Globalization.CultureInfo(m_appLang)
        End Try
        ' Sets the culture only for the calling thread. Resources are looked up with this culture
        ' from then on.
        System.Threading.Thread.CurrentThread.CurrentUICulture = myLangInfo
    End Sub
    ''' <summary>
    ''' Returns straight away. Await resumes on the caller's context, so when called from the UI
    ''' thread the clipboard is cleared there 15 seconds later, whatever it holds by then.
    ''' </summary>
    Public Async Sub delClipBoard()
        Await Task.Delay(15000)
        Clipboard.Clear()
    End Sub
End Class
End Namespace
