' Stands in for Excel, which can't be had here (see README.md): it registers and loads RandGen's
' module as Excel does, then works out one formula given on the command line, such as
' "Sheet.exe Normal_ 10 2 0.975", and prints what the cell would show.
Imports System.Globalization
Imports System.Reflection
Imports AddinExpress.MSO
Imports RandGen

Module Sheet

    Sub Main(args As String())
        XLLModule.RegisterXLL(GetType(XLLModule))
        For Each t As Type In ADXXLLModule.RegisteredModules
            Dim m = DirectCast(Activator.CreateInstance(t), ADXXLLModule)
            For Each d In m.GetContainer().Components.OfType(Of ADXExcelFunctionDescriptor)()
                If d.FunctionName = args(0) Then
                    Dim method = t.GetNestedType("XLLContainer", BindingFlags.NonPublic).GetMethod(d.FunctionName)
                    Dim values = method.GetParameters().Select(Function(p) If(p.Position + 1 < args.Length, Cell(args(p.Position + 1), p.ParameterType), p.DefaultValue)).ToArray()
                    Dim result = method.Invoke(Nothing, values)
                    Console.WriteLine(If(TypeOf result Is ADXExcelError, "#NUM!", Convert.ToString(result, CultureInfo.InvariantCulture)))
                    Return
                End If
            Next
        Next
        Console.WriteLine("#NAME?")
    End Sub

    ''' <summary>
    ''' A number, or for an array argument a comma-separated list of numbers.
    ''' </summary>
    Private Function Cell(text As String, type As Type) As Object
        If type Is GetType(Double) Then Return Double.Parse(text, CultureInfo.InvariantCulture)
        Return Array.ConvertAll(text.Split(","c), Function(s) Double.Parse(s, CultureInfo.InvariantCulture))
    End Function

End Module
