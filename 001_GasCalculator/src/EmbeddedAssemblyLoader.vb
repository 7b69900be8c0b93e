' Loads an assembly stored as an embedded resource of the executing assembly and records it in a
' shared dictionary keyed by the assembly's full name, so FindLoadedAssembly can later return it
' by that name. It first tries loading the raw bytes in memory. If that throws, the bytes are
' written to a file in the temp folder and loaded from there. That file is rewritten only when it
' is missing or its SHA1 differs from the resource's.
Imports System.Reflection

Public Class EmbeddedAssemblyLoader

    ''' <summary>
    ''' Created on the first load and Nothing until then, which FindLoadedAssembly treats as empty.
    ''' </summary>
    Private Shared loadedAssemblies As Generic.Dictionary(Of String, Reflection.Assembly) = Nothing

    Public Shared Sub LoadEmbeddedAssembly(ByVal resourceName As String,
                                           ByVal cacheFileName As String)

        If loadedAssemblies Is Nothing Then _
            loadedAssemblies = New Generic.Dictionary(Of String, Reflection.Assembly)
        Dim btAssembly() As Byte = Nothing
        Dim loadedAssembly As Reflection.Assembly = Nothing
        Using streamAssembly As IO.Stream = Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(resourceName)
            If streamAssembly Is Nothing Then Throw New Exception(resourceName & " is not found in Embedded Resources.")
            ReDim btAssembly(CType(streamAssembly.Length, Int32) - 1)
            streamAssembly.Read(btAssembly, 0, CType(streamAssembly.Length, Int32))
            Try
                ' On success the method returns here and the temp file is never touched; any
                ' exception falls through to the file path below.
                loadedAssembly = Reflection.Assembly.Load(btAssembly)
                loadedAssemblies.Add(loadedAssembly.FullName, loadedAssembly)
                Exit Sub
            Catch ex As Exception
            End Try
        End Using
        Dim bExtracted As Boolean = False ''---Cache-file---
        Dim fileCache As String = ""
        Using sha1 As New Security.Cryptography.SHA1CryptoServiceProvider
            ' Hex with dashes removed, so bytes 0A FF give "0AFF", which compares as a plain
            ' string with hashFile.
            Dim hash As String = BitConverter.ToString(sha1.ComputeHash(btAssembly)).Replace("-", String.Empty)

            fileCache = IO.Path.GetTempPath() & cacheFileName

            ' Check if cache-file exists & is it ok
            If IO.File.Exists(fileCache) Then
                Dim btCache() As Byte = IO.File.ReadAllBytes(fileCache)
                Dim hashFile As String = BitConverter.ToString(sha1.ComputeHash(btCache)).Replace("-", String.Empty)
                If hash = hashFile Then
                    bExtracted = True
                Else
                    ' File corrupted due to whatever reason, overwrite the file
                    bExtracted = False
                End If
            Else
                bExtracted = False
            End If
        End Using

        If bExtracted = False Then IO.File.WriteAllBytes(fileCache, btAssembly)
        loadedAssembly = Reflection.Assembly.LoadFile(fileCache)
        loadedAssemblies.Add(loadedAssembly.FullName, loadedAssembly)
    End Sub

    Public Shared Function FindLoadedAssembly(ByVal assemblyName As String) As _
        Reflection.Assembly
        ' The key is the assembly's full name, so a short name alone finds nothing.
        If loadedAssemblies Is Nothing OrElse loadedAssemblies.Count = 0 Then Return Nothing
        If loadedAssemblies.ContainsKey(assemblyName) = True Then
            Return loadedAssemblies.Item(assemblyName)
        Else
            Return Nothing
        End If
    End Function

End Class
