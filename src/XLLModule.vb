Imports AddinExpress.MSO
Imports System.ComponentModel
Imports System.Runtime.InteropServices

''' <summary>
''' Excel loads this module as the add-in. InitializeComponent registers the XLLContainer methods as
''' worksheet functions in one category. Each of those methods reaches Excel through the module
''' instance that is current when it runs. ComVisible lets the COM registration hooks in the partial
''' class below run for this type.
''' </summary>
<ComVisible(True)>
Public Class XLLModule

    Inherits ADXXLLModule

    ''' <summary>
    ''' This hides the base property so callers get the typed module without casting.
    ''' </summary>
    Public Shared Shadows ReadOnly Property CurrentInstance() As XLLModule
        Get
            ' DirectCast gives Nothing when the base property is Nothing. It throws
            ' InvalidCastException if the current instance is some other ADXXLLModule subclass.
            Return DirectCast(ADXXLLModule.CurrentInstance, XLLModule)
        End Get
    End Property
    ''' <summary>
    ''' Gives the host application as Excel's interop type. The cast throws InvalidCastException if
    ''' the host object does not implement that interface.
    ''' </summary>
    Public ReadOnly Property ExcelApp() As Microsoft.Office.Interop.Excel._Application
        Get
            Return DirectCast(HostApplication, Microsoft.Office.Interop.Excel._Application)
        End Get
    End Property

    ''' <summary>
    ''' Each method name here matches a FunctionName set in InitializeComponent, so keep the two
    ''' in step when renaming. All methods share one Random created once per process.
    ''' </summary>
    Friend Class XLLContainer
        ''' <summary>
        ''' One generator is shared by every function in the class. NextDouble returns values in [0,
        ''' 1), and that value is the uniform draw fed to each inverse-CDF formula below.
        ''' </summary>
        Private Shared rnd As New Random()
        Shared Sub New()
            Randomize()
        End Sub

        ''' <summary>
        ''' Fetched again on every call rather than cached, so CallWorksheetFunction always runs
        ''' against whichever module instance is current at that moment.
        ''' </summary>
        Friend Shared ReadOnly Property _Module() As XLLModule
            Get
                Return DirectCast(ADXXLLModule.CurrentInstance, XLLModule)
            End Get
        End Property

        ''' <summary>
        ''' A u of exactly 0 means "draw a random number". The same holds for every function in
        ''' this class, so a fixed uniform of exactly 0 cannot be passed in. Both branches here
        ''' forward to Binomial_ with one trial.
        ''' </summary>
        Public Shared Function Bernoulli_(p As Double, Optional u As Double = 0) As Object
            ' Or evaluates both comparisons. A p outside [0, 1] sends the #NUM! error back to the
            ' calling cell instead of a number.
            If p < 0 Or p > 1 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                Return Binomial_(1, p, 0)
            Else
                Return Binomial_(1, p, u)
            End If
        End Function

        Public Shared Function Binomial_(n As Double, p As Double, Optional u As Double = 0) As Object
            ' Int truncates toward minus infinity and the result is then narrowed to Integer. An n
            ' beyond the Integer range throws OverflowException before any of the checks below
            ' run.
            Dim nInt As Integer = Int(n)
            ' n must be a whole number. Comparing it with its truncation rejects values such
            ' as 2.5.
            If p < 0 Or p > 1 Or n < 0 Or n <> nInt Then
                Return ADXExcelError.Num
            ElseIf nInt = 0 Then
                ' Zero trials always give zero successes, so no draw is made and Excel is not
                ' called.
                Return 0
            ElseIf Math.Round(p, 10) = 0 Then
                ' Rounding to 10 decimals means any p below 5E-11 is treated as exactly 0. That
                ' gives zero successes without a draw, and the p = 1 case below is handled the
                ' same way.
                Return 0
            ElseIf Math.Round(p, 10) = 1 Then
                Return nInt
            ElseIf u = 0 Then
                ' Binom_Inv returns the smallest k whose cumulative binomial probability reaches
                ' the draw. For n 1 and p 0.3, P(0) is 0.7, so a draw of 0.5 gives 0 and a draw of
                ' 0.8 gives 1.
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.Binom_Inv, nInt, p, rnd.NextDouble())
            Else
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.Binom_Inv, nInt, p, u)
            End If
        End Function

        ''' <summary>
        ''' NormInv takes the probability first, then mean and stdev. A stdev of 0 is rejected
        ''' rather than returning mean.
        ''' </summary>
        Public Shared Function Normal_(mean As Double, stdev As Double, Optional u As Double = 0) As Object
            ' A negative stdev is rejected by this same test.
            If stdev <= 0 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' NormInv inverts the normal CDF. A draw of 0.5 returns the mean itself, and for
                ' mean 0 and stdev 1 a draw of 0.8413 returns about 1.
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.NormInv, rnd.NextDouble(), mean, stdev)
            Else
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.NormInv, u, mean, stdev)
            End If
        End Function

        Public Shared Function Triangular_(min As Double, mostlikely As Double, max As Double, Optional u As Double = 0) As Object
            ' The mode must lie inside [min, max]. Violating inputs return #NUM! before any
            ' arithmetic is done.
            If mostlikely < min Or mostlikely > max Or min > max Then
                Return ADXExcelError.Num
            ElseIf min = max Then
                ' A zero-width range returns min directly. Without this, c below would be 0 / 0.
                Return min
            Else
                ' c is the mode's fraction of the range, and r below c falls on the rising
                ' side. For min 0, mode 2 and max 10, c is 0.2, and r = 0.1 gives 10 *
                ' Sqrt(0.02) = 1.414. Both branches give the mode at r = c, so the two pieces
                ' join.
                Dim c As Double = (mostlikely - min) / (max - min)
                Dim r As Double
                If u = 0 Then
                    r = rnd.NextDouble()
                Else
                    r = u
                End If
                ' When the mode equals min, c is 0 and every r takes the falling branch. When the
                ' mode equals max, c is 1 and every r below 1 takes the rising branch.
                If r < c Then
                    Return min + (max - min) * Math.Sqrt(c * r)
                Else
                    ' For min 0, mode 2, max 10 and r = 0.6, the result is 10 * (1 - Sqrt(0.8 *
                    ' 0.4)) = 10 * (1 - 0.566) = 4.343.
                    Return min + (max - min) * (1.0# - Math.Sqrt((1.0# - c) * (1.0# - r)))
                End If
            End If
        End Function

        Public Shared Function Poisson_(mean As Double, Optional u As Double = 0) As Object
            ' A zero or negative mean returns #NUM! before any binomial is formed.
            If mean <= 0 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' This approximates Poisson by a binomial with n = 10^6 and p = mean / 10^6.
                ' For example, mean 3 gives p = 0.000003. A mean above 10^6 makes p exceed 1,
                ' so Binomial_ returns #NUM. A mean below 5E-5 makes p round to 0, so the
                ' result is always 0.
                Return Binomial_(10 ^ 6, mean / 10 ^ 6, 0)
            Else
                Return Binomial_(10 ^ 6, mean / 10 ^ 6, u)
            End If
        End Function

        Public Shared Function Discrete_(values As Double(), probs As Double(), Optional u As Double = 0) As Object
            ' values and probs must have the same upper bound, because index i is used on
            ' both.
            If UBound(values, 1) <> UBound(probs, 1) Then
                ' Arrays of different lengths return #NUM! without reading any element.
                Return ADXExcelError.Num
            Else
                Dim i As Integer
                Dim r As Double
                Dim total As Double = 0
                ' Empty arrays have an upper bound of -1. This loop then adds nothing, the total
                ' stays 0, and the check below returns #NUM!.
                For i = 0 To UBound(probs, 1)
                    total = total + probs(i)
                Next
                ' The probabilities must add up to 1 after rounding to 10 decimals. This
                ' allows small floating-point error from worksheet input.
                If Math.Round(total, 10) <> 1 Then
                    Return ADXExcelError.Num
                Else
                    If u = 0 Then
                        r = rnd.NextDouble()
                    Else
                        r = u
                    End If
                    ' This walks the running total until it passes r. For probs {0.2, 0.5,
                    ' 0.3} and r = 0.6, the totals are 0.2 and then 0.7, so values(1) is
                    ' returned. An entry with probability 0 can never be the first to pass r,
                    ' so it is never returned, unless it is last and rounding leaves r above
                    ' the total: the walk stops at the last entry.
                    total = probs(0)
                    i = 0
                    ' Each pass moves one index further and adds that entry's probability. The i =
                    ' UBound test keeps i inside the arrays even when r is never passed.
                    Do Until total > r Or i = UBound(probs, 1)
                        i = i + 1
                        total = total + probs(i)
                    Loop
                    Return values(i)
                End If
            End If
        End Function

        ''' <summary>
        ''' GammaInv takes the probability first. The mean is alpha * beta.
        ''' </summary>
        Public Shared Function Gamma_(alpha As Double, beta As Double, Optional u As Double = 0) As Object
            ' Both the shape and the scale must be positive. Erlang_ relies on this check through
            ' its call below.
            If alpha <= 0 Or beta <= 0 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' GammaInv inverts the gamma CDF. With alpha 1 and beta 2 the distribution is
                ' exponential with mean 2, so a draw of 0.5 gives 1.386, which matches
                ' Exponential_ for the same mean and u.
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.GammaInv, rnd.NextDouble(), alpha, beta)
            Else
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.GammaInv, u, alpha, beta)
            End If
        End Function

        Public Shared Function Exponential_(mean As Double, Optional u As Double = 0) As Object
            ' The mean must be positive. A negative mean would flip the sign of every result.
            If mean <= 0 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' This is the inverted exponential CDF. For mean 2 and u = 0.5, the result is
                ' 2 * Ln(2) = 1.386.
                Return -mean * Math.Log(rnd.NextDouble())
            Else
                ' A supplied u goes through the same formula. A u of 1 gives 0, and smaller u give
                ' larger values.
                Return -mean * Math.Log(u)
            End If
        End Function

        Public Shared Function Weibull_(alpha As Double, beta As Double, Optional u As Double = 0) As Object
            ' Both parameters must be positive. Alpha is also used as a divisor in the exponent 1
            ' / alpha.
            If alpha <= 0 Or beta <= 0 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' This scales a unit-mean exponential to the power 1/alpha. For alpha 2, beta
                ' 3 and u = e^-1, the exponential is 1 and the result is 3.
                Return beta * Exponential_(1, 0) ^ (1 / alpha)
            Else
                ' The supplied u is passed to Exponential_ unchanged. That makes the Weibull value
                ' a fixed function of u, and for alpha 1 the result is beta * (-Ln(u)).
                Return beta * Exponential_(1, u) ^ (1 / alpha)
            End If
        End Function

        ''' <summary>
        ''' Erlang is a gamma with a whole-number shape n. Only the integer check is added here.
        ''' </summary>
        Public Shared Function Erlang_(n As Double, beta As Double, Optional u As Double = 0) As Object
            ' As in Binomial_, an n outside the Integer range throws OverflowException when it is
            ' narrowed here.
            Dim nInt As Integer = Int(n)
            ' The shape must be a positive whole number: 3.0 passes, 2.5 and 0 return #NUM!. The
            ' scale must also be positive.
            If n <= 0 Or n <> nInt Or beta <= 0 Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' The original Double n is passed on, not nInt. The two are equal once the check
                ' above has passed.
                Return Gamma_(n, beta, 0)
            Else
                Return Gamma_(n, beta, u)
            End If
        End Function

        Public Shared Function Beta_(alpha1 As Double, alpha2 As Double, min As Double, max As Double, Optional u As Double = 0) As Object
            ' Unlike Triangular_ and Pert_, this function accepts min = max and hands it to
            ' BetaInv without handling it first.
            If alpha1 <= 0 Or alpha2 <= 0 Or min > max Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' BetaInv inverts the beta CDF rescaled to [min, max]. With both shapes 1 the
                ' distribution is uniform, so a draw of 0.25 on [0, 10] gives 2.5.
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.BetaInv, rnd.NextDouble(), alpha1, alpha2, min, max)
            Else
                Return _Module.CallWorksheetFunction(ADXExcelWorksheetFunction.BetaInv, u, alpha1, alpha2, min, max)
            End If
        End Function

        Public Shared Function Pert_(min As Double, mostlikely As Double, max As Double, Optional u As Double = 0) As Object
            If mostlikely < min Or mostlikely > max Or max < min Then
                Return ADXExcelError.Num
            ElseIf min = max Then
                ' A zero-width range returns min here. Otherwise both shape formulas below would
                ' divide by zero.
                Return min
            Else
                ' The PERT mean weights the mode four times. For min 0, mode 2 and max 10, the
                ' mean is 3, alpha1 is 1.8 and alpha2 is 4.2. The two shapes always add up to
                ' 6, and each is at least 1 when the mode sits at an end, so Beta_ never
                ' rejects them.
                Dim mean As Double = (min + 4 * mostlikely + max) / 6
                Dim alpha1 As Double = (6 * (mean - min) / (max - min))
                Dim alpha2 As Double = (6 * (max - mean) / (max - min))
                If u = 0 Then
                    ' Beta_ repeats the shape and range checks. By this point they always pass.
                    Return Beta_(alpha1, alpha2, min, max, 0)
                Else
                    Return Beta_(alpha1, alpha2, min, max, u)
                End If
            End If
        End Function

        ''' <summary>
        ''' min = max is allowed and returns min for any u.
        ''' </summary>
        Public Shared Function Uniform_(min As Double, max As Double, Optional u As Double = 0) As Object
            ' A reversed range returns #NUM!. An equal range is allowed, as the summary above
            ' notes.
            If min > max Then
                Return ADXExcelError.Num
            ElseIf u = 0 Then
                ' The draw is scaled linearly onto [min, max). For min 2, max 6 and a draw of
                ' 0.25, the result is 2 + 4 * 0.25 = 3.
                Return min + (max - min) * rnd.NextDouble()
            Else
                Return min + (max - min) * u
            End If
        End Function

        Public Shared Function Lognorm_(mean As Double, stdev As Double, Optional u As Double = 0) As Object
            ' The mean must be positive because it appears inside a logarithm and as a divisor in
            ' the conversion below.
            If mean <= 0 Or stdev <= 0 Then
                Return ADXExcelError.Num
            Else
                ' These convert the arithmetic mean and standard deviation into those of the
                ' underlying normal. For mean 1 and stdev 1, mu = Ln(1 / Sqrt(2)) = -0.347 and
                ' sigma = Sqrt(Ln(2)) = 0.833.
                Dim mu As Double = Math.Log(mean ^ 2 / Math.Sqrt(Math.Pow(mean, 2) + Math.Pow(stdev, 2)))
                Dim sigma As Double = Math.Sqrt(Math.Log(1 + Math.Pow(stdev, 2) / Math.Pow(mean, 2)))
                If u = 0 Then
                    ' The exponential of a normal draw is lognormal. With mean 1 and stdev 1, a u
                    ' of 0.5 makes Normal_ return mu, so the result is e^-0.347 = 0.707.
                    Return Math.Exp(Normal_(mu, sigma, 0))
                Else
                    Return Math.Exp(Normal_(mu, sigma, u))
                End If
            End If
        End Function

        ''' <summary>
        ''' Only checks that cIndex is a whole number and always returns 0. Unlike the others,
        ''' this function is not registered as volatile.
        ''' </summary>
        Public Shared Function Corr_(cIndex As Double, cMat As Object) As Object
            ' Int truncates, so any fractional index such as 1.5 differs from its truncation and
            ' is rejected. cMat is accepted but not read.
            If cIndex <> Int(cIndex) Then
                Return ADXExcelError.Num
            Else
                Return 0
            End If

        End Function
    End Class

End Class

Partial Class XLLModule ' Components list
    Inherits AddinExpress.MSO.ADXXLLModule

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The base constructor runs first. InitializeComponent then creates the category and the
        ' descriptors that tell Excel which functions to register.
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base module is disposed even if disposing the designer components
        ' throws.
        Try
            ' Designer components are released before the base module disposes.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The container is created on first request if InitializeComponent has not yet run.
    ''' </summary>
    Public Overrides Function GetContainer() As System.ComponentModel.IContainer
        If components Is Nothing Then
            components = New System.ComponentModel.Container
        End If
        ' The same container that owns every descriptor created in InitializeComponent is handed
        ' to the base class.
        GetContainer = components
    End Function
    ''' <summary>
    ''' Called during COM registration so that Excel can find and load the XLL functions.
    ''' </summary>
    <System.Runtime.InteropServices.ComRegisterFunction()> _
Public Shared Sub RegisterXLL(ByVal t As Type)
        ' Runs when the assembly is registered for COM. The Add-in Express base class does the
        ' registration for this type.
        ADXXLLModule.RegisterXLLInternal(t)
    End Sub

    ''' <summary>
    ''' This is the counterpart to RegisterXLL. It runs when the assembly is unregistered for COM.
    ''' </summary>
    <System.Runtime.InteropServices.ComUnregisterFunction()> _
      Public Shared Sub UnregisterXLL(ByVal t As Type)
        ADXXLLModule.UnregisterXLLInternal(t)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New ComponentModel.Container()
        Me.AdxExcelFunctionCategory1 = New AddinExpress.MSO.ADXExcelFunctionCategory(Me.components)
        Me.AdxExcelFunctionDescriptor1 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor1 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor2 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor2 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor3 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor3 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor4 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor4 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor5 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor6 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor5 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor7 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor8 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor6 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor9 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor10 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor7 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor11 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor12 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor13 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor8 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor14 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor15 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor16 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor9 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor17 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor18 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor19 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor20 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor10 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor21 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor11 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor22 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor23 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor12 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor24 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor25 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor13 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor14 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor15 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor26 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor27 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor28 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor29 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor30 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor31 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        '
        'AdxExcelFunctionCategory1
        '
        Me.AdxExcelFunctionCategory1.CategoryName = "ProbabilityDistributions"
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor1)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor2)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor3)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor4)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor5)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor6)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor7)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor8)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor9)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor10)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor11)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor12)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor13)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor14)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor15)
        '
        'AdxExcelFunctionDescriptor1
        '
        Me.AdxExcelFunctionDescriptor1.Description = "Generates 1 or 0 for success or failure"
        Me.AdxExcelFunctionDescriptor1.FunctionName = "Bernoulli_"
        Me.AdxExcelFunctionDescriptor1.IsHidden = True
        Me.AdxExcelFunctionDescriptor1.IsVolatile = True
        Me.AdxExcelFunctionDescriptor1.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor1)
        '
        'AdxExcelParameterDescriptor1
        '
        Me.AdxExcelParameterDescriptor1.Description = "Probability of success"
        Me.AdxExcelParameterDescriptor1.ParameterName = "p"
        '
        'AdxExcelFunctionDescriptor2
        '
        Me.AdxExcelFunctionDescriptor2.Description = "Generates number of successes"
        Me.AdxExcelFunctionDescriptor2.FunctionName = "Binomial_"
        Me.AdxExcelFunctionDescriptor2.IsHidden = True
        Me.AdxExcelFunctionDescriptor2.IsVolatile = True
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor2)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor3)
        '
        'AdxExcelParameterDescriptor2
        '
        Me.AdxExcelParameterDescriptor2.Description = "Number of trials"
        Me.AdxExcelParameterDescriptor2.ParameterName = "n"
        '
        'AdxExcelParameterDescriptor3
        '
        Me.AdxExcelParameterDescriptor3.Description = "Probability of success"
        Me.AdxExcelParameterDescriptor3.ParameterName = "p"
        '
        'AdxExcelFunctionDescriptor3
        '
        Me.AdxExcelFunctionDescriptor3.Description = "Generates number of events"
        Me.AdxExcelFunctionDescriptor3.FunctionName = "Poisson_"
        Me.AdxExcelFunctionDescriptor3.IsHidden = True
        Me.AdxExcelFunctionDescriptor3.IsVolatile = True
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor4)
        '
        'AdxExcelParameterDescriptor4
        '
        Me.AdxExcelParameterDescriptor4.Description = "Mean number of events"
        Me.AdxExcelParameterDescriptor4.ParameterName = "mean"
        '
        'AdxExcelFunctionDescriptor4
        '
        Me.AdxExcelFunctionDescriptor4.Description = "Generates discrete value"
        Me.AdxExcelFunctionDescriptor4.FunctionName = "Discrete_"
        Me.AdxExcelFunctionDescriptor4.IsHidden = True
        Me.AdxExcelFunctionDescriptor4.IsVolatile = True
        Me.AdxExcelFunctionDescriptor4.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor5)
        Me.AdxExcelFunctionDescriptor4.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor6)
        '
        'AdxExcelParameterDescriptor5
        '
        Me.AdxExcelParameterDescriptor5.Description = "Possible values"
        Me.AdxExcelParameterDescriptor5.ParameterName = "values"
        '
        'AdxExcelParameterDescriptor6
        '
        Me.AdxExcelParameterDescriptor6.Description = "Probabilities"
        Me.AdxExcelParameterDescriptor6.ParameterName = "probs"
        '
        'AdxExcelFunctionDescriptor5
        '
        Me.AdxExcelFunctionDescriptor5.Description = "Generates uniformly distributed value"
        Me.AdxExcelFunctionDescriptor5.FunctionName = "Uniform_"
        Me.AdxExcelFunctionDescriptor5.IsHidden = True
        Me.AdxExcelFunctionDescriptor5.IsVolatile = True
        Me.AdxExcelFunctionDescriptor5.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor7)
        Me.AdxExcelFunctionDescriptor5.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor8)
        '
        'AdxExcelParameterDescriptor7
        '
        Me.AdxExcelParameterDescriptor7.Description = "Minimum value"
        Me.AdxExcelParameterDescriptor7.ParameterName = "min"
        '
        'AdxExcelParameterDescriptor8
        '
        Me.AdxExcelParameterDescriptor8.Description = "Maximum value"
        Me.AdxExcelParameterDescriptor8.ParameterName = "max"
        '
        'AdxExcelFunctionDescriptor6
        '
        Me.AdxExcelFunctionDescriptor6.Description = "Generates normally distributed value"
        Me.AdxExcelFunctionDescriptor6.FunctionName = "Normal_"
        Me.AdxExcelFunctionDescriptor6.IsHidden = True
        Me.AdxExcelFunctionDescriptor6.IsVolatile = True
        Me.AdxExcelFunctionDescriptor6.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor9)
        Me.AdxExcelFunctionDescriptor6.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor10)
        '
        'AdxExcelParameterDescriptor9
        '
        Me.AdxExcelParameterDescriptor9.Description = "Mean"
        Me.AdxExcelParameterDescriptor9.ParameterName = "mean"
        '
        'AdxExcelParameterDescriptor10
        '
        Me.AdxExcelParameterDescriptor10.Description = "Standard deviation"
        Me.AdxExcelParameterDescriptor10.ParameterName = "stdev"
        '
        'AdxExcelFunctionDescriptor7
        '
        Me.AdxExcelFunctionDescriptor7.Description = "Generates triangularly distributed value"
        Me.AdxExcelFunctionDescriptor7.FunctionName = "Triangular_"
        Me.AdxExcelFunctionDescriptor7.IsHidden = True
        Me.AdxExcelFunctionDescriptor7.IsVolatile = True
        Me.AdxExcelFunctionDescriptor7.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor11)
        Me.AdxExcelFunctionDescriptor7.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor12)
        Me.AdxExcelFunctionDescriptor7.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor13)
        '
        'AdxExcelParameterDescriptor11
        '
        Me.AdxExcelParameterDescriptor11.Description = "Minimum value"
        Me.AdxExcelParameterDescriptor11.ParameterName = "min"
        '
        'AdxExcelParameterDescriptor12
        '
        Me.AdxExcelParameterDescriptor12.Description = "Most likely value"
        Me.AdxExcelParameterDescriptor12.ParameterName = "mostlikely"
        '
        'AdxExcelParameterDescriptor13
        '
        Me.AdxExcelParameterDescriptor13.Description = "Maximum value"
        Me.AdxExcelParameterDescriptor13.ParameterName = "max"
        '
        'AdxExcelFunctionDescriptor8
        '
        Me.AdxExcelFunctionDescriptor8.Description = "Generates Pert distributed value"
        Me.AdxExcelFunctionDescriptor8.FunctionName = "Pert_"
        Me.AdxExcelFunctionDescriptor8.IsHidden = True
        Me.AdxExcelFunctionDescriptor8.IsVolatile = True
        Me.AdxExcelFunctionDescriptor8.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor14)
        Me.AdxExcelFunctionDescriptor8.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor15)
        Me.AdxExcelFunctionDescriptor8.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor16)
        '
        'AdxExcelParameterDescriptor14
        '
        Me.AdxExcelParameterDescriptor14.Description = "Minimum value"
        Me.AdxExcelParameterDescriptor14.ParameterName = "min"
        '
        'AdxExcelParameterDescriptor15
        '
        Me.AdxExcelParameterDescriptor15.Description = "Most likely value"
        Me.AdxExcelParameterDescriptor15.ParameterName = "mostlikely"
        '
        'AdxExcelParameterDescriptor16
        '
        Me.AdxExcelParameterDescriptor16.Description = "Maximum value"
        Me.AdxExcelParameterDescriptor16.ParameterName = "max"
        '
        'AdxExcelFunctionDescriptor9
        '
        Me.AdxExcelFunctionDescriptor9.Description = "Generate beta distributed value"
        Me.AdxExcelFunctionDescriptor9.FunctionName = "Beta_"
        Me.AdxExcelFunctionDescriptor9.IsHidden = True
        Me.AdxExcelFunctionDescriptor9.IsVolatile = True
        Me.AdxExcelFunctionDescriptor9.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor17)
        Me.AdxExcelFunctionDescriptor9.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor18)
        Me.AdxExcelFunctionDescriptor9.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor19)
        Me.AdxExcelFunctionDescriptor9.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor20)
        '
        'AdxExcelParameterDescriptor17
        '
        Me.AdxExcelParameterDescriptor17.Description = "Shape parameter"
        Me.AdxExcelParameterDescriptor17.ParameterName = "alpha1"
        '
        'AdxExcelParameterDescriptor18
        '
        Me.AdxExcelParameterDescriptor18.Description = "Shape parameter"
        Me.AdxExcelParameterDescriptor18.ParameterName = "alpha2"
        '
        'AdxExcelParameterDescriptor19
        '
        Me.AdxExcelParameterDescriptor19.Description = "Minimum value"
        Me.AdxExcelParameterDescriptor19.ParameterName = "min"
        '
        'AdxExcelParameterDescriptor20
        '
        Me.AdxExcelParameterDescriptor20.Description = "Maximum value"
        Me.AdxExcelParameterDescriptor20.ParameterName = "max"
        '
        'AdxExcelFunctionDescriptor10
        '
        Me.AdxExcelFunctionDescriptor10.Description = "Generate exponentially distributed value"
        Me.AdxExcelFunctionDescriptor10.FunctionName = "Exponential_"
        Me.AdxExcelFunctionDescriptor10.IsHidden = True
        Me.AdxExcelFunctionDescriptor10.IsVolatile = True
        Me.AdxExcelFunctionDescriptor10.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor21)
        '
        'AdxExcelParameterDescriptor21
        '
        Me.AdxExcelParameterDescriptor21.Description = "Mean"
        Me.AdxExcelParameterDescriptor21.ParameterName = "mean"
        '
        'AdxExcelFunctionDescriptor11
        '
        Me.AdxExcelFunctionDescriptor11.Description = "Generates Erlang distributed value"
        Me.AdxExcelFunctionDescriptor11.FunctionName = "Erlang_"
        Me.AdxExcelFunctionDescriptor11.IsHidden = True
        Me.AdxExcelFunctionDescriptor11.IsVolatile = True
        Me.AdxExcelFunctionDescriptor11.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor22)
        Me.AdxExcelFunctionDescriptor11.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor23)
        '
        'AdxExcelParameterDescriptor22
        '
        Me.AdxExcelParameterDescriptor22.Description = "Integer shape parameter"
        Me.AdxExcelParameterDescriptor22.ParameterName = "n"
        '
        'AdxExcelParameterDescriptor23
        '
        Me.AdxExcelParameterDescriptor23.Description = "Scale parameter (n*beta=mean)"
        Me.AdxExcelParameterDescriptor23.ParameterName = "beta"
        '
        'AdxExcelFunctionDescriptor12
        '
        Me.AdxExcelFunctionDescriptor12.Description = "Generate gamma distributed value"
        Me.AdxExcelFunctionDescriptor12.FunctionName = "Gamma_"
        Me.AdxExcelFunctionDescriptor12.IsHidden = True
        Me.AdxExcelFunctionDescriptor12.IsVolatile = True
        Me.AdxExcelFunctionDescriptor12.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor24)
        Me.AdxExcelFunctionDescriptor12.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor25)
        '
        'AdxExcelParameterDescriptor24
        '
        Me.AdxExcelParameterDescriptor24.Description = "Shape parameter"
        Me.AdxExcelParameterDescriptor24.ParameterName = "alpha"
        '
        'AdxExcelParameterDescriptor25
        '
        Me.AdxExcelParameterDescriptor25.Description = "Scale parameter (alpha*beta=mean)"
        Me.AdxExcelParameterDescriptor25.ParameterName = "beta"
        '
        'AdxExcelFunctionDescriptor13
        '
        Me.AdxExcelFunctionDescriptor13.Description = "Generate lognormally distributed value"
        Me.AdxExcelFunctionDescriptor13.FunctionName = "Lognorm_"
        Me.AdxExcelFunctionDescriptor13.IsHidden = True
        Me.AdxExcelFunctionDescriptor13.IsVolatile = True
        Me.AdxExcelFunctionDescriptor13.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor26)
        Me.AdxExcelFunctionDescriptor13.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor27)
        '
        'AdxExcelFunctionDescriptor14
        '
        Me.AdxExcelFunctionDescriptor14.Description = "Generates Weibull distributed value"
        Me.AdxExcelFunctionDescriptor14.FunctionName = "Weibull_"
        Me.AdxExcelFunctionDescriptor14.IsHidden = True
        Me.AdxExcelFunctionDescriptor14.IsVolatile = True
        Me.AdxExcelFunctionDescriptor14.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor28)
        Me.AdxExcelFunctionDescriptor14.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor29)
        '
        'AdxExcelFunctionDescriptor15
        '
        Me.AdxExcelFunctionDescriptor15.Description = "Evaluates to 0, indicates that this random number is correlated with at least one " & _
    "other"
        Me.AdxExcelFunctionDescriptor15.FunctionName = "Corr_"
        Me.AdxExcelFunctionDescriptor15.IsHidden = True
        Me.AdxExcelFunctionDescriptor15.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor30)
        Me.AdxExcelFunctionDescriptor15.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor31)
        '
        'AdxExcelParameterDescriptor26
        '
        Me.AdxExcelParameterDescriptor26.Description = "Mean"
        Me.AdxExcelParameterDescriptor26.ParameterName = "mean"
        '
        'AdxExcelParameterDescriptor27
        '
        Me.AdxExcelParameterDescriptor27.Description = "Standard deviation"
        Me.AdxExcelParameterDescriptor27.ParameterName = "stdev"
        '
        'AdxExcelParameterDescriptor28
        '
        Me.AdxExcelParameterDescriptor28.Description = "Shape parameter"
        Me.AdxExcelParameterDescriptor28.ParameterName = "alpha"
        '
        'AdxExcelParameterDescriptor29
        '
        Me.AdxExcelParameterDescriptor29.Description = "Scale parameter"
        Me.AdxExcelParameterDescriptor29.ParameterName = "beta"
        '
        'AdxExcelParameterDescriptor30
        '
        Me.AdxExcelParameterDescriptor30.Description = "Index of variable being correlated"
        Me.AdxExcelParameterDescriptor30.ParameterName = "cIndex"
        '
        'AdxExcelParameterDescriptor31
        '
        Me.AdxExcelParameterDescriptor31.Description = "Matrix of correlations"
        Me.AdxExcelParameterDescriptor31.ParameterName = "cMat"
        '
        'XLLModule
        '
        Me.AddinName = "RandGen"

    End Sub

    ''' <summary>
    ''' These fields are created in InitializeComponent and owned by components. The category holds
    ''' all fifteen function descriptors, and all fifteen are marked IsHidden. Each function
    ''' descriptor lists its parameter descriptors in the order of its method's parameters. The
    ''' optional u is never described.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionCategory1 As AddinExpress.MSO.ADXExcelFunctionCategory
    Friend WithEvents AdxExcelFunctionDescriptor1 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor2 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor2 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor3 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor3 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor4 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor4 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor5 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor6 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor5 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor7 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor8 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor6 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor9 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor10 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor7 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor11 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor12 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor13 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor8 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor14 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor15 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor16 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor9 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor17 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor18 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor19 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor20 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor10 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor21 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor11 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor22 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor23 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor12 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor24 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor25 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Descriptor 13 is Lognorm_ and descriptor 14 is Weibull_. Their parameter descriptors are 26
    ''' to 27 and 28 to 29, and these are declared after descriptor 15.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor13 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor14 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor15 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelParameterDescriptor26 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor27 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor28 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor29 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor30 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor31 As AddinExpress.MSO.ADXExcelParameterDescriptor
End Class
