''' <summary>
''' State shared by Form1, frmSelectMargeOpt and clsSplit. The merge list's slots run from 0 to
''' 1000; the split outputs are stored by index as clsSplit writes them.
''' </summary>
Module pdf
    Public filename(1000) As String
    Public totalPages(1000) As Integer
    Public pageFrom(1000) As Integer
    Public pageTo(1000) As Integer
    Public splitFileNames(1000) As String
    Public splitFilePath(1000) As String
    Public showPreview As Boolean = True

    ''' <summary>
    ''' True when the PDF reader's browser control is registered and can be created.
    ''' </summary>
    Public Function IsARInstalled() As Boolean
        Try
            CreateObject("AcroPDF.PDF")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
