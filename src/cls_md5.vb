Imports System.IO
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Text


Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Security.AccessControl
Imports System.Windows.Media.Animation
Imports System.Windows.Threading

''' <summary>
''' Both helpers return MD5 as uppercase hex with no separators.
''' </summary>
Public Class cls_md5
    ''' <summary>
    ''' One running hash takes the relative path and then the contents of each file, in the order
    ''' GetFiles returns them. The result depends on that order.
    ''' </summary>
    Private Function CreateMd5ForFolder(ByVal pPath As String)
        Dim files = Directory.GetFiles(pPath, "*.*", SearchOption.AllDirectories)
        ' cryptage fonction MD5 : Message Digest algorithm 5 
        Dim md5 = System.Security.Cryptography.MD5.Create()
        For i = 0 To files.Count - 1
            Dim currentFile = files(i)

            ' hash path
            Dim relativePath As String = currentFile.Substring(pPath.Length)
            Dim pathBytes = Encoding.UTF8.GetBytes(relativePath.ToLower())
            md5.TransformBlock(pathBytes, 0, pathBytes.Length, pathBytes, 0)

            ' hash contents
            Dim contentBytes = File.ReadAllBytes(currentFile)
            ' TransformFinalBlock must come last, because md5.Hash is set only after it.
            If i = files.Count - 1 Then
                md5.TransformFinalBlock(contentBytes, 0, contentBytes.Length)
            Else
                md5.TransformBlock(contentBytes, 0, contentBytes.Length, contentBytes, 0)
            End If
        Next
        ' An empty folder still gets the final block, the hash of nothing.
        If files.Count = 0 Then
            md5.TransformFinalBlock(New Byte() {}, 0, 0)
        End If

        Return BitConverter.ToString(md5.Hash).Replace("-", "")
    End Function

    Private Function CreateMd5ForFile(ByVal filePath As String) As String
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        ' Shared read lets other readers keep the file open during hashing. The buffer is 8192
        ' bytes.
        Dim fs As New System.IO.FileStream(filePath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read, 8192)
        md5.ComputeHash(fs)
        fs.Close()
        Dim hash As Byte() = md5.Hash
        Dim sb As New System.Text.StringBuilder
        For Each b As Byte In hash
            ' X2 gives two digits per byte, so the 16 bytes become 32 characters.
            sb.Append(String.Format("{0:X2}", b))
        Next
        Return sb.ToString
    End Function

End Class
