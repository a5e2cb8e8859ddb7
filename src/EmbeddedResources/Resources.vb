' The program's hidden strings and numbers. Their encoded data is not part of this project and nothing
' here decodes it: ReadString answers an empty string and ReadInt32 / ReadDouble answer 0, whatever
' the offset. What rests on them runs with those values.
Namespace Global.EmbeddedResources

    Public Class StringResources
        Public Shared Function ReadString(ByVal offset As Integer) As String
            Return ""
        End Function
    End Class

    Public Class BinaryResources
        Public Shared Function ReadInt32(ByVal offset As Integer) As Integer
            Return 0
        End Function

        Public Shared Function ReadDouble(ByVal offset As Integer) As Double
            Return 0
        End Function
    End Class

End Namespace
