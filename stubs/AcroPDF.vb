' Stand-in for the PDF reader's browser control, registered as AcroPDF.PDF, which can't be had
' here. It does nothing; that CreateObject can make it is what tells the program a reader is
' installed.
Namespace AcroPDF

    <System.Runtime.InteropServices.ProgId("AcroPDF.PDF")>
    Public Class PDF
    End Class

End Namespace
