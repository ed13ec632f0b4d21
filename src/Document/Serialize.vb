Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap

Namespace Document
    Public Class Serialize
        '深拷贝：序列化后再反序列化
        Public Shared Function Clone(ByVal obj As Object) As Object
            Dim formatter As New SoapFormatter
            Using stream As New MemoryStream
                ' Serialize throws if obj or anything it refers to is not serializable;
                ' SoapFormatter also rejects generic types.
                formatter.Serialize(stream, obj)
                ' The stream is rewound so Deserialize reads from the start.
                stream.Position = 0
                Return formatter.Deserialize(stream)
            End Using
        End Function
    End Class
End Namespace
