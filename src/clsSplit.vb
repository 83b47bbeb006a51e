' Builds new PDF files from pages of existing ones with ABCpdf. It can cut a file into fixed-size
' chunks, split and recombine pages by a specification string, or merge page ranges from several
' files. Each private split routine opens the source again, draws the chosen pages onto new pages
' with AddImageDoc, saves, and clears both documents. splitAndMerge and Merge write each selection
' to a temporary file named temp plus an index. They then pass the list to mergeFiles, which
' appends those files into one output and deletes them. splitByNPages and splitAndMerge record
' each output name and path in pdf.splitFileNames and pdf.splitFilePath.
Imports WebSupergoo.ABCpdf4

Public Class clsSplit

    ''' <summary>
    ''' Semicolons separate output files in the splitAndMerge specification, commas separate page
    ''' items within one file, and a hyphen joins the two ends of a range, whose end may carry odd
    ''' or even, as in 1-3,5;9-2;2-10even.
    ''' </summary>
    Private Const fileSeparator As String = ";"
    Private Const pageSeparator As String = ","
    Private Const pageRangeIndecator As String = "-"
    Private Const oddSign As String = "odd"
    Private Const evenSign As String = "even"
    Private Const pageNumError = "Input Error in page number"

    ''' <summary>
    ''' Writes pages firstPage through lastPage, inclusive and in source order. The loop visits
    ''' every source page and keeps those in range, so a range running past the end is cut at the
    ''' last page, and a range wholly outside it adds no pages.
    ''' </summary>
    Private Sub normalSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)

        Dim n As Integer
        Dim i As Integer
        Dim doc As Doc
        Dim docout As Doc

        doc = New Doc()
        doc.Read(PDFSourceFile)

        n = doc.PageCount
        docout = New Doc()

        ' The output takes the source's MediaBox as its page size, and its Rect, the area
        ' AddImageDoc draws into, is set to the same box so each copied page fills its new page.
        docout.MediaBox.String = doc.MediaBox.String
        docout.Rect.String = doc.MediaBox.String

        For i = 1 To n
            If i >= firstPage And i <= lastPage Then
                docout.Page = docout.AddPage()
                docout.AddImageDoc(doc, i, Nothing)
            End If
        Next i

        docout.Save(PDFDestinationFile)
        docout.Clear()
        doc.Clear()
        docout = Nothing
        doc = Nothing

    End Sub

    ''' <summary>
    ''' Writes pages from firstPage down to lastPage, so 7 and 4 give pages 7, 6, 5 and 4. Callers
    ''' pass firstPage greater than lastPage; otherwise the Step -1 loop does not run.
    ''' </summary>
    Private Sub reverseSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)

        Dim n As Integer
        Dim i As Integer
        Dim doc As Doc
        Dim docout As Doc

        doc = New Doc()
        doc.Read(PDFSourceFile)

        n = doc.PageCount
        docout = New Doc()

        docout.MediaBox.String = doc.MediaBox.String
        docout.Rect.String = doc.MediaBox.String

        ' If either end lies past the last page, the routine shows a message and returns without
        ' saving, so no destination file exists and mergeFiles later fails to read that entry and
        ' leaves it out.
        If firstPage > n Or lastPage > n Then
            System.Windows.Forms.MessageBox.Show("Page range greater than number of pages in the document")
            docout.Clear()
            doc.Clear()
            Exit Sub
        End If

        For i = firstPage To lastPage Step -1
            docout.Page = docout.AddPage()
            docout.AddImageDoc(doc, i, Nothing)
        Next i

        docout.Save(PDFDestinationFile)
        docout.Clear()
        doc.Clear()
        docout = Nothing
        doc = Nothing

    End Sub

    ''' <summary>
    ''' Keeps only even-numbered source pages in the inclusive range, so 3 to 8 gives 4, 6 and 8;
    ''' oddSplit below is the same with Mod 2 = 1.
    ''' </summary>
    Private Sub evenSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)

        Dim n As Integer
        Dim i As Integer
        Dim doc As Doc
        Dim docout As Doc

        doc = New Doc()
        doc.Read(PDFSourceFile)

        n = doc.PageCount
        docout = New Doc()

        docout.MediaBox.String = doc.MediaBox.String
        docout.Rect.String = doc.MediaBox.String

        For i = 1 To n
            If i >= firstPage And i <= lastPage Then
                If i Mod 2 = 0 Then
                    docout.Page = docout.AddPage()
                    docout.AddImageDoc(doc, i, Nothing)
                End If
            End If
        Next i

        docout.Save(PDFDestinationFile)
        docout.Clear()
        doc.Clear()
        docout = Nothing
        doc = Nothing
    End Sub

    Private Sub oddSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)

        Dim n As Integer
        Dim i As Integer
        Dim doc As Doc
        Dim docout As Doc

        doc = New Doc()
        doc.Read(PDFSourceFile)

        n = doc.PageCount
        docout = New Doc()

        docout.MediaBox.String = doc.MediaBox.String
        docout.Rect.String = doc.MediaBox.String

        For i = 1 To n
            If i >= firstPage And i <= lastPage Then
                If i Mod 2 = 1 Then
                    docout.Page = docout.AddPage()
                    docout.AddImageDoc(doc, i, Nothing)
                End If
            End If
        Next i

        docout.Save(PDFDestinationFile)
        docout.Clear()
        doc.Clear()
        docout = Nothing
        doc = Nothing

    End Sub

    ''' <summary>
    ''' A page past the end shows a warning and returns before any output is created, leaving no
    ''' destination file.
    ''' </summary>
    Private Sub singlePageSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal PageNo As Integer)

        Dim n As Integer
        Dim i As Integer
        Dim doc As Doc
        Dim docout As Doc

        doc = New Doc()
        doc.Read(PDFSourceFile)

        n = doc.PageCount
        If PageNo > n Then
            System.Windows.Forms.MessageBox.Show("Warning: Page range greater than number of pages in the document")
            doc.Clear()
            Exit Sub
        End If

        docout = New Doc()

        docout.MediaBox.String = doc.MediaBox.String
        docout.Rect.String = doc.MediaBox.String

        For i = 1 To n
            If i = PageNo Then
                docout.Page = docout.AddPage()
                docout.AddImageDoc(doc, i, Nothing)
            End If
        Next i

        docout.Save(PDFDestinationFile)
        docout.Clear()
        doc.Clear()
        docout = Nothing
        doc = Nothing

    End Sub

    ''' <summary>
    ''' Cuts the source into consecutive files of PageN pages, named DestPDFFileName_1.pdf, _2.pdf
    ''' and so on in PDFDestinationPath, and records each name and full path at index chunk number
    ''' minus one.
    ''' </summary>
    Public Sub splitByNPages(ByVal PDFSourceFile As String, ByVal PDFDestinationPath As String, ByVal DestPDFFileName As String, ByVal PageN As Integer)

        Dim chunkNo As Integer
        Dim cont As Integer
        Dim n As Integer
        Dim i As Integer
        Dim doc As Doc
        Dim docout As Doc

        Dim tmpDestPDFFileName As String
        doc = New Doc()
        doc.Read(PDFSourceFile)

        n = doc.PageCount
        docout = New Doc()

        docout.MediaBox.String = doc.MediaBox.String
        docout.Rect.String = doc.MediaBox.String

        For i = 1 To n
            cont = cont + 1

            docout.Page = docout.AddPage()
            docout.AddImageDoc(doc, i, Nothing)

            ' With 7 pages and a PageN of 3, chunks are saved after pages 3 and 6, and page 7 is
            ' left for the tail below. cont starts counting at 1, so a PageN of zero or less is
            ' never matched and all pages end up in one file, _1.
            If cont = PageN Then

                chunkNo = chunkNo + 1
                ' Replacing a doubled backslash covers a destination path that already ends in
                ' one.
                tmpDestPDFFileName = Replace(PDFDestinationPath & "\" & DestPDFFileName & "_" & chunkNo & ".pdf", "\\", "\")
                pdf.splitFileNames(chunkNo - 1) = DestPDFFileName & "_" & chunkNo & ".pdf"
                pdf.splitFilePath(chunkNo - 1) = tmpDestPDFFileName
                docout.Save(tmpDestPDFFileName)
                ' Empties docout so the next chunk starts with no pages. Clear also resets its
                ' page box and rect, so they are set from the source again.
                docout.Clear()
                docout.MediaBox.String = doc.MediaBox.String
                docout.Rect.String = doc.MediaBox.String
                cont = 0

            End If
        Next i

        ' cont holds the pages added since the last save; a nonzero count means a short final
        ' chunk, saved as number chunkNo + 1 at index chunkNo.
        If cont <> 0 Then
            tmpDestPDFFileName = Replace(PDFDestinationPath & "\" & DestPDFFileName & "_" & chunkNo + 1 & ".pdf", "\\", "\")
            pdf.splitFileNames(chunkNo) = DestPDFFileName & "_" & chunkNo + 1 & ".pdf"
            pdf.splitFilePath(chunkNo) = tmpDestPDFFileName

            docout.Save(tmpDestPDFFileName)
        End If

        docout.Clear()
        doc.Clear()
        docout = Nothing
        doc = Nothing

        MsgBox("File processing complete successfully.")
    End Sub

    ''' <summary>
    ''' Appends each readable non-empty entry of PDFSourceFiles, in array order, into one document
    ''' saved as PDFDestinationFile, then deletes each listed file that exists. Both callers here
    ''' pass only the temp files they just wrote.
    ''' </summary>
    Private Sub mergeFiles(ByVal PDFSourceFiles() As String, ByVal PDFDestinationFile As String)
        Dim i As Integer
        Dim doc1 As Doc
        Dim doc2 As Doc

        doc1 = New Doc()
        doc2 = New Doc()
        Dim fs As Object
        fs = CreateObject("Scripting.FileSystemObject")

        'Merge the files
        For i = 0 To PDFSourceFiles.GetUpperBound(0)
            If PDFSourceFiles(i) <> "" Then
                ' Any read or append failure is swallowed, so a missing or bad file is left out of
                ' the result without notice.
                Try
                    doc1.Read(PDFSourceFiles(i))

                    doc2.MediaBox.String = doc1.MediaBox.String
                    doc2.Rect.String = doc1.MediaBox.String

                    doc2.Append(doc1)
                    doc1.Clear()

                Catch ex As Exception
                End Try

            End If
        Next

        doc2.Save(PDFDestinationFile)

        doc2.Clear()
        doc1.Clear()
        doc2 = Nothing
        doc1 = Nothing

        'Delete Files
        For i = 0 To PDFSourceFiles.GetUpperBound(0)
            ' Empty slots are filtered by FileExists; the True argument lets DeleteFile remove
            ' read-only files too.
            If fs.FileExists(PDFSourceFiles(i)) Then
                'Delete the page files created
                fs.DeleteFile(PDFSourceFiles(i), True)
            End If
        Next
        fs = Nothing
    End Sub

    ''' <summary>
    ''' Makes one output file per semicolon segment, named destPDFFileName_0.pdf, _1.pdf and so on,
    ''' each holding that segment's page items in order. Each item is written to tempJ.pdf in the
    ''' working directory. mergeFiles then joins and deletes these files before the next segment
    ''' reuses the same names.
    ''' </summary>
    Public Sub splitAndMerge(ByVal txtPageFileSeparator As String, ByVal sourcePDFFile As String, ByVal desPDFFilePath As String, ByVal destPDFFileName As String)
        Dim aryFileName() As String
        Dim i As Integer
        Dim j As Integer
        Dim fileSplit() As String
        Dim tmpAry() As String
        Dim aryPageNum() As String
        Dim pageFrom As String
        Dim pageTo As String
        Dim doc As Doc

        'Open the source PDF file
        doc = New Doc()
        ' doc is opened only for its page count, which is used to reject items that start past the
        ' end.
        doc.Read(sourcePDFFile)

        'split each page
        aryFileName = txtPageFileSeparator.Split(fileSeparator)

        For i = 0 To aryFileName.GetUpperBound(0)
            'reset the array
            'Move pages into different pages
            ReDim fileSplit(1000)
            tmpAry = aryFileName(i).Split(pageSeparator)

            For j = 0 To tmpAry.GetUpperBound(0)
                'split the page number
                aryPageNum = tmpAry(j).Split(pageRangeIndecator)

                ' An item without a hyphen is one page, so both ends take the same text.
                If aryPageNum.GetUpperBound(0) = 0 Then
                    pageFrom = aryPageNum(0)
                    pageTo = pageFrom
                Else
                    pageFrom = aryPageNum(0)
                    pageTo = aryPageNum(1)
                End If
                aryPageNum = Nothing

                ' An empty start, as from a trailing comma, abandons the whole job, and any
                ' earlier segments stay written.
                If pageFrom = "" Then
                    doc.Clear()
                    Exit Sub
                End If

                ' CDbl is outside any Try here, so a non-numeric start raises an exception to the
                ' caller.
                If CDbl(pageFrom) > doc.PageCount Then
                    System.Windows.Forms.MessageBox.Show("Page range greater than number of pages in the document")
                    doc.Clear()
                    Exit Sub
                End If

                If pageFrom = pageTo Then
                    Try
                        fileSplit(j) = "temp" & j & ".pdf"
                        singlePageSplit(sourcePDFFile, fileSplit(j), CInt(pageFrom))
                    Catch ex As Exception
                        MsgBox(pageNumError)
                    End Try
                Else
                    ' A numeric end below the start chooses reverse order, so 9-2 gives 9 down to
                    ' 2; otherwise pages are kept in forward order.
                    If IsNumeric(pageTo) Then
                        If CDbl(pageTo) < CDbl(pageFrom) Then
                            'reverse the pages
                            Try
                                fileSplit(j) = "temp" & j & ".pdf"
                                reverseSplit(sourcePDFFile, fileSplit(j), CInt(pageFrom), CInt(pageTo))
                            Catch ex As Exception
                                MsgBox(pageNumError)
                            End Try
                        Else
                            Try
                                fileSplit(j) = "temp" & j & ".pdf"
                                normalSplit(sourcePDFFile, fileSplit(j), CInt(pageFrom), CInt(pageTo))
                            Catch ex As Exception
                                MsgBox(pageNumError)
                            End Try
                        End If
                    Else

                        'The page is either odd or even
                        If pageTo.IndexOf(oddSign) = -1 Then

                            ' An end without odd, such as 10even, is treated as even: the word is
                            ' removed, and 2-10even keeps 2, 4, 6, 8 and 10. Any other non-numeric
                            ' end also lands here and fails in CInt, caught as an input error.
                            pageTo = pageTo.Replace(evenSign, "").Trim()
                            Try
                                fileSplit(j) = "temp" & j & ".pdf"
                                evenSplit(sourcePDFFile, fileSplit(j), CInt(pageFrom), CInt(pageTo))
                            Catch ex As Exception
                                MsgBox(pageNumError)
                            End Try
                        Else
                            ' 2-9odd keeps 3, 5, 7 and 9.
                            pageTo = pageTo.Replace(oddSign, "").Trim()
                            Try
                                fileSplit(j) = "temp" & j & ".pdf"
                                oddSplit(sourcePDFFile, fileSplit(j), CInt(pageFrom), CInt(pageTo))
                            Catch ex As Exception
                                MsgBox(pageNumError)
                            End Try

                        End If
                    End If
                End If

            Next j

            'Merge the new files into a single one per compound file 
            Dim destPDFFileTmp As String
            ' Segment files use the zero-based index i, unlike the one-based chunk numbers of
            ' splitByNPages.
            destPDFFileTmp = Replace(desPDFFilePath & "\" & destPDFFileName & "_" & i & ".pdf", "\\", "\")
            mergeFiles(fileSplit, destPDFFileTmp)

            pdf.splitFileNames(i) = destPDFFileName & "_" & i & ".pdf"
            pdf.splitFilePath(i) = destPDFFileTmp
            fileSplit = Nothing
        Next
        doc.Clear()
        MsgBox("File processing complete successfully.")

    End Sub

    ''' <summary>
    ''' Takes filenames, pagesFrom and pagesTo as parallel arrays. Entry i copies that range of file
    ''' i into tempI.pdf, reversed when the start exceeds the end. mergeFiles then joins all entries
    ''' in order into destPDFFileName. Empty names are skipped, and at most 1001 entries fit the
    ''' list.
    ''' </summary>
    Public Sub Merge(ByVal filenames() As String, ByVal pagesFrom() As Integer, ByVal pagesTo() As Integer, ByVal destPDFFileName As String)
        Dim i As Integer
        Dim mergList() As String

        ReDim mergList(1000)

        For i = 0 To filenames.GetUpperBound(0)
            If filenames(i) <> "" Then
                mergList(i) = "temp" & i & ".pdf"

                If pagesFrom(i) > pagesTo(i) Then
                    reverseSplit(filenames(i), mergList(i), pagesFrom(i), pagesTo(i))
                Else
                    normalSplit(filenames(i), mergList(i), pagesFrom(i), pagesTo(i))
                End If
            End If
        Next i

        mergeFiles(mergList, destPDFFileName)
        mergList = Nothing
        MsgBox("File processing complete successfully" & vbNewLine & "File Saved in :" & destPDFFileName & " ")
    End Sub

End Class
