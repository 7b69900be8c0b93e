Friend NotInheritable Class StringHasher

    ''' <summary>
    ''' Applies the FNV-1a steps to each UTF-16 character. Nothing and an empty string both
    ''' return 2166136261.
    ''' </summary>
    Friend Shared Function ComputeHash(ByVal value As String) As UInteger

        Dim Byte_Hash As UInteger = 2166136261UI

        If value IsNot Nothing Then
            For loopVar As Integer = 0 To value.Length - 1
                ' The product is kept to its low 32 bits, as FNV-1a wraps.
                Byte_Hash = CUInt(((CUInt(AscW(value.Chars(loopVar))) Xor Byte_Hash) * 16777619UL) And &HFFFFFFFFUL)
            Next
        End If

        Return Byte_Hash

    End Function

End Class
