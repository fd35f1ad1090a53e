' Stand-in for Add-in Express's Excel function descriptors, which can't be had here (see README.md).
' Each adds itself to the module's container, where the host finds it.
Imports System.ComponentModel

Namespace AddinExpress.MSO

    Public Class ADXExcelFunctionCategory
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property CategoryName As String
        Public ReadOnly Property FunctionDescriptors As New List(Of ADXExcelFunctionDescriptor)
    End Class

    Public Class ADXExcelFunctionDescriptor
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Description As String
        ''' <summary>
        ''' The name that Excel calls, and the method of the module's XLLContainer that answers it.
        ''' </summary>
        Public Property FunctionName As String
        Public Property IsHidden As Boolean
        Public Property IsVolatile As Boolean
        Public ReadOnly Property ParameterDescriptors As New List(Of ADXExcelParameterDescriptor)
    End Class

    Public Class ADXExcelParameterDescriptor
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Description As String
        Public Property ParameterName As String
    End Class

End Namespace
