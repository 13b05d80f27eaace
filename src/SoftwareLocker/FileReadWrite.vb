Imports System
Imports System.Text
Imports System.Security.Cryptography
Imports System.IO
Imports Microsoft


Namespace SoftwareLocker
    Class FileReadWrite
        ''' <summary>
        ''' Shared TripleDES key used by both ReadFile and WriteFile; it has to hold a valid key
        ''' before either is called, and a file reads back only with the same key it was written
        ''' with.
        ''' </summary>
        Public Shared key() As Byte
        ''' <summary>
        ''' Fixed initialization vector shared by both directions, so decryption only works with the
        ''' same vector that encryption used.
        ''' </summary>
        Private Shared iv() As Byte = {0, 0, 0, 0, 0, 0, 0, 0}

        '''<summary>
        ''' Lesen einer gesperrten Datei
        ''' </summary>
        Public Shared Function ReadFile(ByVal FilePath As String) As String
            Dim file As FileStream
            Dim fi As New FileInfo(FilePath)
            ' A missing file yields an empty string instead of an exception.
            If Not fi.Exists Then Return String.Empty
            file = New FileStream(FilePath, _
                                   FileMode.Open, _
                                   FileAccess.Read)
            Dim cryptStream As CryptoStream
            Dim tripleDes As New TripleDESCryptoServiceProvider

            cryptStream = New CryptoStream(file, _
                                            tripleDes.CreateDecryptor(key, iv), _
                                            CryptoStreamMode.Read)

            Dim Temp_ As Integer
            Dim DataRead As Integer
            Dim sb As New StringBuilder()
            ' Reading stops at the first zero byte, which WriteFile appends after the data as the
            ' end marker of the stored text.
            While Temp_ < file.Length
                DataRead = cryptStream.ReadByte
                If DataRead = 0 Then Exit While
                ' Each decrypted byte becomes one character, matching the one-byte ASCII encoding
                ' used by WriteFile.
                sb.Append(Convert.ToChar(DataRead))
                Temp_ += Temp_

            End While
            cryptStream.Close()
            file.Close()

            Return sb.ToString
        End Function

        Public Shared Sub WriteFile(ByVal FilePath As String, ByVal Data As String)
            Dim cryptStream As CryptoStream

            Dim fi As New FileInfo(FilePath)
            ' When the target file does not exist, a fixed folder under the local application data
            ' directory is created; FilePath does not decide which folder, and the call does
            ' nothing if the folder already exists.
            If Not fi.Exists Then IO.Directory.CreateDirectory(IO.Path.Combine( _
                                                               Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), _
                                                               "GoGetHardware"))


            ' OpenOrCreate opens an existing file at its start without truncating it.
            Dim file As New FileStream(FilePath, _
                                       FileMode.OpenOrCreate, _
                                       FileAccess.Write)
            Dim tripleDes As New TripleDESCryptoServiceProvider

            cryptStream = New CryptoStream(file, _
                                            tripleDes.CreateEncryptor(key, iv), _
                                            CryptoStreamMode.Write)

            Dim bin() As Byte
            ' ASCII encoding turns characters outside 0 to 127 into '?', so only plain ASCII text
            ' comes back unchanged from ReadFile.
            bin = System.Text.Encoding.ASCII.GetBytes(Data)
            cryptStream.Write(bin, 0, bin.Length)
            ' This zero byte is the terminator ReadFile stops at, so a zero character inside Data
            ' would cut the text returned by ReadFile at that point.
            cryptStream.WriteByte(0)
            ' Closing the crypto stream flushes the final padded block; it has to happen before
            ' the file is closed or the ciphertext is incomplete.
            cryptStream.Close()
            file.Close()

            Dim fInfo_ As New FileInfo(FilePath)
            If fInfo_.Exists() Then
                ' Creation, access and write times are all set to four months before the current
                ' time.
                fInfo_.CreationTime = DateAdd(DateInterval.Month, -4, Now)
                fInfo_.LastAccessTime = fInfo_.CreationTime
                fInfo_.LastWriteTime = fInfo_.CreationTime
            End If

        End Sub

    End Class


End Namespace
