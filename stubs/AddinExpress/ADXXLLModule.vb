' Stand-in for Add-in Express's XLL module base class, which can't be had here (see README.md).
' It keeps the loaded module, the host's Excel application object and the registered module
' types, and computes the Excel worksheet functions that RandGen calls with MathNet.Numerics.
Imports System.ComponentModel
Imports MathNet.Numerics.Distributions

Namespace AddinExpress.MSO

    ''' <summary>
    ''' Excel's error values; Num shows in a cell as #NUM!.
    ''' </summary>
    Public Enum ADXExcelError
        Num = 36
    End Enum

    Public Enum ADXExcelWorksheetFunction
        Binom_Inv
        NormInv
        GammaInv
        BetaInv
    End Enum

    Public Class ADXXLLModule
        Inherits Component

        Private Shared current As ADXXLLModule

        ''' <summary>
        ''' The module types that COM registration recorded; the host loads one of each.
        ''' </summary>
        Public Shared ReadOnly RegisteredModules As New List(Of Type)

        Public Sub New()
            current = Me
        End Sub

        Public Shared ReadOnly Property CurrentInstance() As ADXXLLModule
            Get
                Return current
            End Get
        End Property

        Public Property AddinName As String

        Public ReadOnly Property HostApplication As Object = New Microsoft.Office.Interop.Excel.Application()

        Public Overridable Function GetContainer() As IContainer
            Return Container
        End Function

        Public Shared Sub RegisterXLLInternal(t As Type)
            If Not RegisteredModules.Contains(t) Then RegisteredModules.Add(t)
        End Sub

        Public Shared Sub UnregisterXLLInternal(t As Type)
            RegisteredModules.Remove(t)
        End Sub

        ''' <summary>
        ''' Excel's worksheet function, its arguments in Excel's order.
        ''' </summary>
        Public Function CallWorksheetFunction(func As ADXExcelWorksheetFunction, ParamArray args As Object()) As Object
            Dim a As Double() = Array.ConvertAll(args, Function(x) CDbl(x))
            Select Case func
                Case ADXExcelWorksheetFunction.Binom_Inv
                    ' BINOM.INV(trials, p, alpha): the smallest k whose binomial CDF reaches alpha.
                    Dim n As Integer = CInt(a(0))
                    Dim lo As Integer = 0
                    Dim hi As Integer = n
                    Do While lo < hi
                        Dim k As Integer = (lo + hi) \ 2
                        If Binomial.CDF(a(1), n, k) >= a(2) Then hi = k Else lo = k + 1
                    Loop
                    Return CDbl(lo)
                Case ADXExcelWorksheetFunction.NormInv
                    Return Normal.InvCDF(a(1), a(2), a(0))
                Case ADXExcelWorksheetFunction.GammaInv
                    ' Excel's beta is the scale; MathNet takes the rate.
                    Return Gamma.InvCDF(a(1), 1 / a(2), a(0))
                Case Else
                    ' BETAINV(p, alpha, beta, A, B) scales the standard beta to [A, B].
                    Return a(3) + (a(4) - a(3)) * Beta.InvCDF(a(1), a(2), a(0))
            End Select
        End Function
    End Class

End Namespace
