Friend NotInheritable Class StringHasher

    ''' <summary>
    ''' Applies the FNV-1a steps to each UTF-16 character. Nothing and an empty string both
    ''' return 2166136261.
    ''' </summary>
    Friend Shared Function ComputeHash(ByVal value As String) As UInteger

        Dim Byte_Hash As UInteger = 2166136261UI

        If value IsNot Nothing Then
            For loopVar As Integer = 0 To value.Length - 1
                Byte_Hash = (CUInt(AscW(value.Chars(loopVar))) Xor Byte_Hash) * 16777619UI
            Next
        End If

        Return Byte_Hash

    End Function

End Class
