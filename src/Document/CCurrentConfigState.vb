' Defines serializable configuration records for report documents: a collection type holding
' DocumentInformation entries, each with a name, a report file and print options, plus a Margins
' class for page margins. Both Clone methods pass the object to Serialize.Clone and cast the
' result back to the object's own type.
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Soap
Imports LzmTW.SerialConfig

Namespace Document
    '--- 文档信息集合 ------------------------------------------------------------
    Public Class ConfigInformationCollection : Inherits ConfigInformationCollectionBase(Of DocumentInformation)
        ''' <summary>
        ''' Left empty, so the collection adds no setup of its own.
        ''' </summary>
        Public Overrides Sub Initialize()

        End Sub
    End Class
    '----------------------------------------------------------------------------
    <AttributeUsage(AttributeTargets.All), Serializable()> Public Class DocumentInformation
        Implements IConfigInformation
        '配置名称
        <Category("报表配置"), Description("名称")> Public Property Name() As String Implements LzmTW.SerialConfig.IConfigInformation.Name
        '报表文件
        <Category("报表配置"), Description("文件")> Public Property ReportFile() As String Implements LzmTW.SerialConfig.IConfigInformation.FileName
        '报表设置(纸张、边距等)
        <Category("报表配置"), Description("打印设置")> Public Property PrintOptions() As PrintOptions
        '克隆文档信息
        Public Function Clone() As Object Implements LzmTW.SerialConfig.IConfigInformation.Clone
            ' DirectCast throws if Serialize.Clone returns any other type; the copy is returned as
            ' Object to match the interface signature.
            Return DirectCast(Serialize.Clone(Me), DocumentInformation)
        End Function
        '初始化
        Public Sub New()
            MyBase.New()
            ' Each new instance gets its own PrintOptions, so the property is not Nothing before a
            ' caller sets it.
            PrintOptions = New PrintOptions
        End Sub
    End Class
    '---------------------------------------------------------------------------------
    '页边距
    <AttributeUsage(AttributeTargets.All), Serializable()> Public Class Margins
        '下边距
        <Category("打印边距"), Description("底端")> Public Property Bottom() As Integer
        '左边距
        <Category("纸张格式"), Description("左")> Public Property Left() As Integer
        '右边距
        <Category("纸张格式"), Description("右")> Public Property Right() As Integer
        '上边距
        <Category("纸张格式"), Description("顶端")> Public Property Top() As Integer
        '克隆
        Public Function Clone() As Margins
            Return DirectCast(Serialize.Clone(Me), Margins)
        End Function
        '相等
        Public Overloads Function Equals(ByVal Value As Margins) As Boolean
            ' Compares the four sides one at a time and returns False at the first difference. For
            ' example, with Bottom 10 versus 10 and Left 5 versus 8, it returns False before
            ' checking Right or Top. Value must not be Nothing. Because this is an overload,
            ' Object.Equals(Object) keeps its reference comparison.
            Dim that As Margins = Me
            If that.Bottom <> Value.Bottom Then Return False
            If that.Left <> Value.Left Then Return False
            If that.Right <> Value.Right Then Return False
            If that.Top <> Value.Top Then Return False
            Return True
        End Function
    End Class
    '----------------------------------------------------------------------------

End Namespace
