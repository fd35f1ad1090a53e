Imports System.Reflection
Imports AddinExpress.MSO
Imports RandGen
Imports RandGen.XLLModule
Imports Xunit

''' <summary>
''' Each test creates the module as the host does, which makes it the CurrentInstance through
''' which the functions call Excel. Per function: a fixed u worked out by hand, the random mode
''' (u left off) landing in the distribution's range, and a #NUM! case.
''' </summary>
Public Class XLLModuleTests
    ''' <summary>
    ''' Boxed once, so that Assert.Equal compares it with the Object that a function returns for its
    ''' error case by value; ADXExcelError.Num is what shows as #NUM! in a cell.
    ''' </summary>
    Private Shared ReadOnly Num As Object = ADXExcelError.Num
    ''' <summary>
    ''' Constructing the module runs ADXXLLModule's constructor, which makes it the shared
    ''' CurrentInstance; xUnit creates a new test-class object for each test, so each test installs
    ''' its own module.
    ''' </summary>
    Private ReadOnly addin As New XLLModule()

    ''' <summary>
    ''' CDbl turns the boxed Object result into a Double, so it matches the Double bounds of
    ''' Assert.InRange.
    ''' </summary>
    Private Shared Sub InRange(result As Object, min As Double, max As Double)
        Assert.InRange(CDbl(result), min, max)
    End Sub

    <Fact>
    Public Sub Bernoulli()
        ' With p 0.3, a u of 0.9 is expected to give 1 and a u of 0.5 to give 0.
        Assert.Equal(1.0, CDbl(XLLContainer.Bernoulli_(0.3, 0.9)))
        Assert.Equal(0.0, CDbl(XLLContainer.Bernoulli_(0.3, 0.5)))
        Assert.Contains(CDbl(XLLContainer.Bernoulli_(0.5)), {0.0, 1.0})
        Assert.Equal(Num, XLLContainer.Bernoulli_(1.5))
    End Sub

    <Fact>
    Public Sub Binomial()
        ' The stub's BINOM.INV(10, 0.5, 0.5) bisects over 0..10. At k 5 the CDF is 0.623, so hi
        ' becomes 5. At k 2 it is 0.055, so lo becomes 3. At k 4 it is 0.377, so lo becomes 5. The
        ' result is 5.
        Assert.Equal(5.0, CDbl(XLLContainer.Binomial_(10, 0.5, 0.5)))
        Dim k As Double = XLLContainer.Binomial_(10, 0.5)
        InRange(k, 0, 10)
        ' A random draw must still be a whole count.
        Assert.Equal(Math.Floor(k), k)
        Assert.Equal(Num, XLLContainer.Binomial_(2.5, 0.5))
    End Sub

    <Fact>
    Public Sub BinomialEdgeCases()
        ' With zero trials or p 0 no success is possible, and with p 1 every trial succeeds.
        Assert.Equal(0.0, CDbl(XLLContainer.Binomial_(0, 0.5, 0.5)))
        Assert.Equal(0.0, CDbl(XLLContainer.Binomial_(10, 0, 0.5)))
        Assert.Equal(10.0, CDbl(XLLContainer.Binomial_(10, 1, 0.5)))
        Assert.Equal(Num, XLLContainer.Binomial_(-1, 0.5))
        Assert.Equal(Num, XLLContainer.Binomial_(10, 1.5))
    End Sub

    <Fact>
    Public Sub Poisson()
        Assert.Equal(3.0, CDbl(XLLContainer.Poisson_(3, 0.5)))
        InRange(XLLContainer.Poisson_(3), 0, 100)
        Assert.Equal(Num, XLLContainer.Poisson_(0))
    End Sub

    <Fact>
    Public Sub Discrete()
        Dim values = {1.0, 2.0, 3.0}
        Dim probs = {0.2, 0.5, 0.3}
        ' The cumulative bands are 0.2, 0.7 and 1.0, so a u of 0.6 falls in the second band and a
        ' u of 0.1 in the first.
        Assert.Equal(2.0, XLLContainer.Discrete_(values, probs, 0.6))
        Assert.Equal(1.0, XLLContainer.Discrete_(values, probs, 0.1))
        ' The probabilities sum to 0.99999999999 and u lies above that sum, yet the last value is
        ' still expected.
        Assert.Equal(3.0, XLLContainer.Discrete_(values, {0.2, 0.5, 0.29999999999}, 0.999999999995))
        Assert.Contains(CDbl(XLLContainer.Discrete_(values, probs)), values)
        ' Value and probability arrays of different lengths are rejected, and so are probabilities
        ' summing to 0.9.
        Assert.Equal(Num, XLLContainer.Discrete_({1.0, 2.0}, probs, 0.6))
        Assert.Equal(Num, XLLContainer.Discrete_(values, {0.2, 0.5, 0.2}, 0.6))
    End Sub

    <Fact>
    Public Sub Uniform()
        ' 2 + 0.25 × (6 − 2) = 3.
        Assert.Equal(3.0, CDbl(XLLContainer.Uniform_(2, 6, 0.25)))
        InRange(XLLContainer.Uniform_(2, 6), 2, 6)
        Assert.Equal(Num, XLLContainer.Uniform_(6, 2))
    End Sub

    <Fact>
    Public Sub Normal()
        ' 10 + 2 × 1.96 = 13.92, checked to two decimals.
        Assert.Equal(13.92, CDbl(XLLContainer.Normal_(10, 2, 0.975)), 2)
        InRange(XLLContainer.Normal_(10, 2), Double.MinValue, Double.MaxValue)
        Assert.Equal(Num, XLLContainer.Normal_(10, 0))
    End Sub

    <Fact>
    Public Sub Triangular()
        ' Here F(mode) = 2/10 = 0.2. A u of 0.1 gives √(0.1·10·2) = 1.414, and a u of 0.6 gives 10
        ' − √(0.4·10·8) = 4.343.
        Assert.Equal(1.414, CDbl(XLLContainer.Triangular_(0, 2, 10, 0.1)), 3)
        Assert.Equal(4.343, CDbl(XLLContainer.Triangular_(0, 2, 10, 0.6)), 3)
        ' When min, mode and max are all equal, the value itself is expected rather than an error.
        Assert.Equal(4.0, CDbl(XLLContainer.Triangular_(4, 4, 4, 0.6)))
        InRange(XLLContainer.Triangular_(0, 2, 10), 0, 10)
        Assert.Equal(Num, XLLContainer.Triangular_(0, 12, 10))
    End Sub

    <Fact>
    Public Sub Pert()
        ' PERT(0, 2, 10) equals Beta with alpha 1 + 4·2/10 = 1.8 and beta 1 + 4·8/10 = 4.2, scaled
        ' to [0, 10].
        Assert.Equal(CDbl(XLLContainer.Beta_(1.8, 4.2, 0, 10, 0.3)), CDbl(XLLContainer.Pert_(0, 2, 10, 0.3)), 10)
        Assert.Equal(4.0, CDbl(XLLContainer.Pert_(4, 4, 4, 0.3)))
        InRange(XLLContainer.Pert_(0, 2, 10), 0, 10)
        Assert.Equal(Num, XLLContainer.Pert_(0, -1, 10))
    End Sub

    <Fact>
    Public Sub Beta()
        ' Beta(1, 2) has the CDF 1 - (1 - x)^2, which reaches 0.75 at x = 0.5.
        Assert.Equal(5.0, CDbl(XLLContainer.Beta_(1, 2, 0, 10, 0.75)), 6)
        InRange(XLLContainer.Beta_(2, 2, 0, 10), 0, 10)
        Assert.Equal(Num, XLLContainer.Beta_(0, 2, 0, 10))
    End Sub

    <Fact>
    Public Sub Exponential()
        ' −2·ln(0.5) = 1.386, so the first argument acts as the mean.
        Assert.Equal(1.386, CDbl(XLLContainer.Exponential_(2, 0.5)), 3)
        InRange(XLLContainer.Exponential_(2), 0, Double.MaxValue)
        Assert.Equal(Num, XLLContainer.Exponential_(0))
    End Sub

    <Fact>
    Public Sub Erlang()
        ' The median of a gamma with shape 2 and scale 3 is 3 × 1.678 ≈ 5.035. The stub's GammaInv
        ' treats Excel's beta as the scale.
        Assert.Equal(5.035, CDbl(XLLContainer.Erlang_(2, 3, 0.5)), 3)
        InRange(XLLContainer.Erlang_(2, 3), 0, Double.MaxValue)
        Assert.Equal(Num, XLLContainer.Erlang_(2.5, 3))
    End Sub

    <Fact>
    Public Sub Gamma()
        Assert.Equal(5.035, CDbl(XLLContainer.Gamma_(2, 3, 0.5)), 3)
        InRange(XLLContainer.Gamma_(2, 3), 0, Double.MaxValue)
        Assert.Equal(Num, XLLContainer.Gamma_(2, 0))
    End Sub

    <Fact>
    Public Sub Lognorm()
        ' A mean of 1 and a standard deviation of 1 give σ² = ln 2, so the median is e^(−ln2/2) =
        ' 0.707.
        Assert.Equal(0.707, CDbl(XLLContainer.Lognorm_(1, 1, 0.5)), 3)
        InRange(XLLContainer.Lognorm_(1, 1), 0, Double.MaxValue)
        Assert.Equal(Num, XLLContainer.Lognorm_(0, 1))
    End Sub

    <Fact>
    Public Sub Weibull()
        ' With u = e^−1, −ln u is 1, so the expected value is exactly the scale 3.
        Assert.Equal(3.0, CDbl(XLLContainer.Weibull_(2, 3, Math.Exp(-1))), 10)
        InRange(XLLContainer.Weibull_(2, 3), 0, Double.MaxValue)
        Assert.Equal(Num, XLLContainer.Weibull_(0, 3))
    End Sub

    <Fact>
    Public Sub Corr()
        Assert.Equal(0, XLLContainer.Corr_(1, {1.0, 0.5, 0.5, 1.0}))
        Assert.Equal(Num, XLLContainer.Corr_(1.5, {1.0}))
    End Sub

    <Fact>
    Public Sub FunctionRegistration()
        ' Single fails if the category is missing or repeated.
        Dim category = addin.GetContainer().Components.OfType(Of ADXExcelFunctionCategory)().Single()
        Assert.Equal("ProbabilityDistributions", category.CategoryName)
        Assert.Equal(15, category.FunctionDescriptors.Count)
        For Each d In category.FunctionDescriptors
            Dim method = GetType(XLLContainer).GetMethod(d.FunctionName, BindingFlags.Public Or BindingFlags.Static)
            Assert.NotNull(method)
            Dim names = method.GetParameters().Select(Function(p) p.Name)
            ' Only the method's leading parameters must match the descriptors, so trailing
            ' parameters may go undescribed.
            Assert.Equal(d.ParameterDescriptors.Select(Function(p) p.ParameterName), names.Take(d.ParameterDescriptors.Count))
            Assert.True(d.IsHidden)
            ' Every function except Corr_ must be volatile.
            Assert.Equal(d.FunctionName <> "Corr_", d.IsVolatile)
        Next
    End Sub

    <Fact>
    Public Sub ComRegistration()
        ' RegisteredModules is Shared, so the test unregisters again and leaves the list as it
        ' found it.
        XLLModule.RegisterXLL(GetType(XLLModule))
        Assert.Contains(GetType(XLLModule), ADXXLLModule.RegisteredModules)
        XLLModule.UnregisterXLL(GetType(XLLModule))
        Assert.DoesNotContain(GetType(XLLModule), ADXXLLModule.RegisteredModules)
    End Sub
End Class
