' Stand-in for Excel's application object and its interop type, which can't be had here (see
' README.md). RandGen calls none of its members.
Namespace Microsoft.Office.Interop.Excel

    Public Interface _Application
    End Interface

    Public Class Application
        Implements _Application
    End Class

End Namespace
