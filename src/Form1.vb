' Drives a two-part PDF tool: one side splits a single chosen PDF into files by a page count or a
' page range, and the other collects many PDFs in a list and merges their chosen page ranges into
' one output. The merge list lives in the shared pdf arrays filename, pageFrom, pageTo and
' totalPages, indexed by list row; loadList appends at AddFileCounter, and refreshList compacts
' the arrays by dropping empty names, then rebuilds the list view from them. Edit, move, remove
' and clear all change those arrays first and then call refreshList, so rows and slots stay
' aligned. Splitting needs btnBrowseFile to run first, because it sets sourceFilePath,
' sourceFileName, InitDestDerectory and totalPage, which checkTextFields and the split calls read.
' Previews go to embedded browser panes, or to local pages when preview is off or the reader check
' fails.
Option Strict On
Option Explicit On
Imports System.IO
Imports WebSupergoo
Imports WebSupergoo.ABCpdf4
Imports VB = Microsoft.VisualBasic
Public Class Form1

    Private Const fileContailOnePageErr As String = "No Action can be taken on a single page file . Please select files with multiple " _
        & vbCrLf & " pages that require split  function to be performd"
    Private Const SelectFileTitle As String = "Select your PDF File"
    ''' <summary>
    ''' Set only after btnSplview has run a split, and reset when a new source file is chosen; while
    ''' False, switching preview tabs navigates nowhere.
    ''' </summary>
    Dim splitAndView As Boolean = False
    ''' <summary>
    ''' Page count of the chosen split source, read in btnBrowseFile; checkTextFields rejects a
    ''' split size larger than this, and a value of 1 keeps the split buttons off.
    ''' </summary>
    Dim totalPage As Integer
    ''' <summary>
    ''' True makes the split buttons call splitAndMerge with the range text; False makes them call
    ''' splitByNPages with the count in txtpage.
    ''' </summary>
    Dim splitpageRange As Boolean = False
    ''' <summary>
    ''' Folder part of sourceFilePath with its trailing separator kept; it is the default
    ''' destination and is restored by the folder radio buttons.
    ''' </summary>
    Dim InitDestDerectory As String
    Dim sourceFileName As String
    Dim desFileName As String
    Dim sourceFilePath As String
    ''' <summary>
    ''' Number of entries in the merge list and the next free slot in the pdf arrays; loadList
    ''' raises it, btnRemove lowers it, and btnCancel2 sets it back to zero.
    ''' </summary>
    Dim AddFileCounter As Integer = 0
    ''' <summary>
    ''' Local pages shown in a preview pane instead of a PDF, one when the reader check fails and
    ''' one when preview is off; both are looked for beside the executable.
    ''' </summary>
    Dim AcReaderNotInstalled As String = System.Windows.Forms.Application.StartupPath & "\NA.htm"
    Dim NoPreviewPage As String = System.Windows.Forms.Application.StartupPath & "\NP.htm"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnAddFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFiles.Click
        With OFD
            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .Multiselect = True
            .DereferenceLinks = True
            .Title = SelectFileTitle
            .Filter = "PDF files (*.pdf)|*.pdf"
            ' All selected paths go to loadList together, which appends them after the entries
            ' already listed.
            If .ShowDialog() = DialogResult.OK Then
                loadList(.FileNames)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Appends each file to the pdf arrays at AddFileCounter and adds a row for it, with the full
    ''' page range as the default. Files are taken in reverse order of the array. If a read throws,
    ''' that file's slot is emptied, the remaining files are skipped and the entries already added stay.
    ''' </summary>
    Private Sub loadList(ByVal fileNames() As String)
        Dim myPDF As Doc
        Try
            Dim i As Integer
            myPDF = New Doc()
            For i = fileNames.Length - 1 To 0 Step -1

                ' The name is stored before Read so that, if Read throws, the catch still finds
                ' this file in the slot at AddFileCounter and blanks it.
                pdf.filename(AddFileCounter) = fileNames(i)
                myPDF.Read(pdf.filename(AddFileCounter))
                pdf.pageFrom(AddFileCounter) = 1
                pdf.totalPages(AddFileCounter) = myPDF.PageCount
                pdf.pageTo(AddFileCounter) = pdf.totalPages(AddFileCounter)
                ' Row text is from-to/total, so a 12-page file first shows (1-12/12); the full
                ' path goes in the second column.
                With lstFiles.Items.Add("(" & pdf.pageFrom(AddFileCounter) & "-" & pdf.pageTo(AddFileCounter) & "/" & pdf.totalPages(AddFileCounter) & ")")
                    .SubItems.Add(fileNames(i))
                End With
                ' The counter moves on only after the row is added, so a file that fails to read
                ' does not advance it and the next load reuses that slot.
                AddFileCounter = AddFileCounter + 1
            Next
            myPDF.Clear()
            myPDF = Nothing

        Catch ex As Exception
            pdf.filename(AddFileCounter) = ""
        End Try

    End Sub

    ''' <summary>
    ''' Compacts the pdf arrays in place: each non-empty filename at index i is copied down to
    ''' nextPos with its page values, and the list is rebuilt in that order. For example, names A,
    ''' empty, B become A, B with the old B slot blanked, and two rows are shown. It scans the whole
    ''' array, not only AddFileCounter entries, and runs after every change to the arrays and on
    ''' each form activation.
    ''' </summary>
    Public Sub refreshList()
        Dim nextPos As Integer = 0
        Dim i As Integer
        lstFiles.Items.Clear()
        For i = 0 To pdf.filename.GetUpperBound(0)
            If Not pdf.filename(i) = "" Then
                pdf.filename(nextPos) = pdf.filename(i)
                pdf.totalPages(nextPos) = pdf.totalPages(i)
                pdf.pageFrom(nextPos) = pdf.pageFrom(i)
                pdf.pageTo(nextPos) = pdf.pageTo(i)
                With lstFiles.Items.Add("(" & pdf.pageFrom(nextPos) & "-" & pdf.pageTo(nextPos) & "/" & pdf.totalPages(nextPos) & ")")
                    .SubItems.Add(pdf.filename(nextPos))
                End With

                ' Blanking the old slot after a move keeps each name in one slot, so it is not
                ' listed twice; when i equals nextPos the entry is already in place.
                If Not i = nextPos Then
                    pdf.filename(i) = ""
                End If
                nextPos = nextPos + 1
            End If
        Next
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If lstFiles.SelectedItems.Count > 0 AndAlso lstFiles.SelectedItems(0).Index >= 0 Then
            ' The row index is passed as the slot in the pdf arrays, which refreshList keeps
            ' equal; refreshList afterwards redraws the rows from the arrays, so a change made to
            ' that slot shows up.
            Dim p As New frmSelectMargeOpt(lstFiles.SelectedItems(0).Index)
            p.ShowDialog()
            refreshList()
        Else
            MsgBox("Please select an item from the list.")
        End If
    End Sub

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
        Dim outputFile As String
        ' At least two entries are needed; with fewer, the message reports the current count
        ' instead of opening the save dialog.
        If AddFileCounter > 1 Then
            Dim objSplit As New clsSplit
            With Me.SFD

                .OverwritePrompt = True
                .CheckPathExists = True
                .DefaultExt = "pdf"
                .InitialDirectory = CurDir()
                .Title = "Save PDF as"
                .Filter = "PDF files (*.pdf)|*.pdf"
                .FileName = outputFile
                If .ShowDialog = DialogResult.OK Then
                    btnCancel2.Enabled = False
                    outputFile = Me.SFD.FileName
                    ' Passes the full pdf arrays, empty trailing slots included, with the chosen
                    ' output path; the clear button stays off while this runs, and the result is
                    ' then shown in the merge pane.
                    objSplit.Merge(pdf.filename, pdf.pageFrom, pdf.pageTo, outputFile)
                    btnCancel2.Enabled = True
                    showPreviewMerge(outputFile)
                End If

            End With
        Else
            MsgBox("Cannot Merge " & AddFileCounter & " file")
        End If
    End Sub

    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click
        Dim browsedir As New BrowseForFolder()

        browsedir.Description = "Please select a distination folder:"
        browsedir.StartPath = BrowseForFolder.Locations.MyComputer
        browsedir.Style = BrowseForFolder.Styles.RestrictToFilesystem

        ' The destination text is replaced only on OK; Cancel keeps whatever was there.
        If browsedir.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDestination.Text = browsedir.Path
        End If
    End Sub

    Private Sub btnBrowseFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFile.Click
        Dim pdfDoc As Doc
        Try


            pdfDoc = New Doc()
            With Me.OFD
                pdfDoc.Clear()
                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
                .DereferenceLinks = True
                .Title = SelectFileTitle
                .Filter = "PDF files (*.pdf)|*.pdf"
                ' Picking a file clears the split inputs and turns both split buttons off before
                ' the page count is read.
                If .ShowDialog() = DialogResult.OK Then
                    txtpage.Text = ""
                    txtpagerange.Text = ""
                    txtbasefile.Text = ""
                    txtDestination.Text = ""
                    btnSplit.Enabled = False
                    btnSplview.Enabled = False
                    Dim strArr() As String
                    sourceFilePath = .FileName
                    txtFileName.Text = sourceFilePath
                    ' The name is the text after the last backslash or slash, and the folder is
                    ' the path with that name cut from its end. For example, C:\Docs\a.pdf gives a.pdf and C:\Docs\.
                    strArr = sourceFilePath.Split("\"c, "/"c)

                    sourceFileName = strArr(strArr.GetUpperBound(0))
                    InitDestDerectory = sourceFilePath.Substring(0, sourceFilePath.Length - sourceFileName.Length)

                    ' If Read throws, the catch shows the message, and the inputs stay cleared
                    ' with both split buttons off.
                    pdfDoc.Read(sourceFilePath)
                    totalPage = pdfDoc.PageCount
                    pdfDoc = Nothing
                    ' With split tabs left from an earlier run, removePreFile drops them and the
                    ' first tab is renamed; otherwise the single tab is replaced by a new one
                    ' named after the file.
                    If TabPDFPreview.TabCount > 1 Then
                        removePreFile()
                        TabPDFPreview.TabPages(0).Text = sourceFileName
                    Else

                        TabPDFPreview.TabPages.RemoveAt(0)
                        TabPDFPreview.TabPages.Add(New TabPage(sourceFileName))
                    End If

                    showPreviewSplit(sourceFilePath)

                    txtbasefile.Text = ""
                    txtDestination.Text = InitDestDerectory
                    splitAndView = False
                    chkusername.Checked = False
                    ' A one-page file only shows a message and leaves both buttons off; the
                    ' split-and-view button also needs the reader check to pass.
                    If totalPage = 1 Then
                        MsgBox(fileContailOnePageErr, MsgBoxStyle.OkOnly, "Message")

                    Else
                        btnSplit.Enabled = True
                        If pdf.IsARInstalled Then
                            btnSplview.Enabled = True
                        Else : btnSplview.Enabled = False
                        End If

                    End If
                End If

            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If checkTextFields() Then
            Dim baseFileName As String
            Dim objSplit As New PDFSplitMerge.clsSplit

            ' Removes .pdf so the split code gets only the stem, for example report.pdf becomes
            ' report; VB Replace compares case-sensitively by default, so REPORT.PDF is left
            ' unchanged.
            baseFileName = VB.Replace(txtbasefile.Text, ".pdf", "")

            btncancel.Enabled = False

            If splitpageRange Then
                objSplit.splitAndMerge(txtpagerange.Text, sourceFilePath, txtDestination.Text, baseFileName)
            Else
                ' CInt is reached only after checkTextFields has found txtpage non-empty and
                ' numeric in this mode.
                objSplit.splitByNPages(sourceFilePath, txtDestination.Text, baseFileName, CInt(txtpage.Text))

            End If
            ' btnSplit is turned back on only when btnBrowseFile loads a file with more than one
            ' page.
            btnSplit.Enabled = False
            btnSplview.Enabled = False
            btncancel.Enabled = True
        End If

    End Sub

    Private Sub chkusername_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkusername.CheckedChanged
        ' Ticking the box fills the base name from the source file name, extension included; the
        ' split handlers strip .pdf later.
        If chkusername.Checked Then
            txtbasefile.Text = sourceFileName
        Else
            txtbasefile.Text = ""

        End If

    End Sub

    Private Sub rdosoucefolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdosoucefolder.CheckedChanged
        ' Choosing the source-folder option puts the source file's folder back as the destination.
        If rdosoucefolder.Checked Then
            txtDestination.Text = InitDestDerectory
        Else
        End If

    End Sub

    Private Sub rdoinfolder_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoinfolder.CheckedChanged
        ' Leaving this option also restores the source file's folder as the destination.
        If rdoinfolder.Checked Then
        Else
            txtDestination.Text = InitDestDerectory
        End If
    End Sub

    Private Sub rdointofiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdointofiles.CheckedChanged
        ' The two modes exclude each other: split by count enables only txtpage, and page range
        ' enables only txtpagerange. Both boxes are cleared on every switch, so a value typed for
        ' the other mode is not carried over.
        If rdointofiles.Checked Then
            splitpageRange = False
            txtpage.Text = ""
            txtpage.Enabled = True
            txtpagerange.Text = ""
            txtpagerange.Enabled = False
        Else
            splitpageRange = True
            txtpage.Text = ""
            txtpage.Enabled = False
            txtpagerange.Text = ""
            txtpagerange.Enabled = True
        End If
    End Sub

    Private Sub rdopagerng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdopagerng.CheckedChanged
        ' Keeps splitpageRange matched to this button's own state; rdointofiles sets the same flag
        ' the opposite way from its state.
        If rdopagerng.Checked Then
            splitpageRange = True
        Else
            splitpageRange = False
        End If

    End Sub

    ''' <summary>
    ''' Runs each time the form gets focus, including when the edit dialog closes, so the
    ''' split-and-view button follows the reader check and the merge list is redrawn from the
    ''' arrays.
    ''' </summary>
    Private Sub Form1_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If pdf.IsARInstalled Then
            btnSplview.Enabled = True
        Else : btnSplview.Enabled = False
        End If

        refreshList()
    End Sub


    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        If lstFiles.SelectedItems.Count = 0 Then
            MessageBox.Show("Select item to move", "Select Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim y, x As Integer
        Dim xString As String

        ' x becomes the row above, and y stays the selected row. The four array values of the two
        ' slots are swapped, the list is rebuilt, and the moved entry is selected at its new row;
        ' moving row 2 up swaps slots 1 and 2 and selects row 1.
        x = lstFiles.SelectedItems(0).Index
        y = lstFiles.SelectedItems(0).Index
        ' Row 0 has nothing above it, so nothing happens for it.
        If x > 0 And lstFiles.SelectedItems(0).Index > 0 Then
            x = x - 1
            Dim ef, et, etp As Integer

            ef = pdf.pageFrom(x)
            et = pdf.pageTo(x)
            etp = pdf.totalPages(x)
            xString = pdf.filename(x)
            pdf.pageFrom(x) = pdf.pageFrom(y)
            pdf.pageTo(x) = pdf.pageTo(y)
            pdf.totalPages(x) = pdf.totalPages(y)
            pdf.filename(x) = pdf.filename(y)
            pdf.pageFrom(y) = ef
            pdf.pageTo(y) = et
            pdf.totalPages(y) = etp
            pdf.filename(y) = xString
            refreshList()
            lstFiles.Items(x).Selected = True
            lstFiles.Items(x).EnsureVisible()

        Else

        End If
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        If lstFiles.SelectedItems.Count = 0 Then
            MessageBox.Show("Select item to move", "Select Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim y, x As Integer
        Dim xString As String

        x = lstFiles.SelectedItems(0).Index
        y = lstFiles.SelectedItems(0).Index
        ' The last entry, at index AddFileCounter - 1, cannot move down; for any other row the
        ' slot below is swapped with the selected one, mirroring btnMoveUp.
        If x < AddFileCounter - 1 And lstFiles.SelectedItems(0).Index >= 0 Then
            x = x + 1
            Dim ef, et, etp As Integer
            ef = pdf.pageFrom(x)
            et = pdf.pageTo(x)
            etp = pdf.totalPages(x)
            xString = pdf.filename(x)
            pdf.pageFrom(x) = pdf.pageFrom(y)
            pdf.pageTo(x) = pdf.pageTo(y)
            pdf.totalPages(x) = pdf.totalPages(y)
            pdf.filename(x) = pdf.filename(y)
            pdf.pageFrom(y) = ef
            pdf.pageTo(y) = et
            pdf.totalPages(y) = etp
            pdf.filename(y) = xString
            refreshList()
            lstFiles.Items(x).Selected = True
            lstFiles.Items(x).EnsureVisible()

        Else

        End If
    End Sub

    Private Sub btnAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFolder.Click
        Dim i As Integer
        Dim browsedir As New BrowseForFolder()
        browsedir.Description = "Please select a folder:"
        browsedir.StartPath = BrowseForFolder.Locations.MyComputer
        browsedir.Style = BrowseForFolder.Styles.RestrictToFilesystem

        If browsedir.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strAFileLocation As String = browsedir.Path

            Dim dir As New DirectoryInfo(strAFileLocation)
            Dim files() As System.IO.FileInfo
            ' Only the chosen folder itself is searched for *.pdf, and each name is joined back to
            ' the folder path before loadList reads it.
            files = dir.GetFiles("*.pdf")
            ' An empty folder gives a zero-length array, so the loop in loadList does not run and
            ' nothing is added.
            Dim FileNameArr(files.Length - 1) As String
            For i = 0 To files.Length - 1
                FileNameArr(i) = strAFileLocation + "\" + files(i).Name
            Next
            loadList(FileNameArr)
        End If
    End Sub

    Private Sub txtpage_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpage.KeyPress
        ' Drops any typed character that is neither a digit nor a control key such as Backspace,
        ' so the count box accepts only digits from the keyboard.
        If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the split inputs in a fixed order and stops at the first failure, showing a message
    ''' and moving focus to the control to correct. It returns False at that point, and True when
    ''' every check for the current mode passes.
    ''' </summary>
    Private Function checkTextFields() As Boolean
        Dim retTrueFalse As Boolean = True
        Try

            If txtbasefile.Text.Trim = "" Then
                MsgBox("Destination File name not Choosen")
                txtbasefile.Focus()
                retTrueFalse = False
                Exit Function
            End If

            If txtFileName.Text.Trim = "" Then
                MsgBox("Source File not selected")
                btnBrowseFile.Focus()
                retTrueFalse = False
                Exit Function
            End If
            If txtDestination.Text.Trim = "" Then
                MsgBox("Output Directory not selected")
                btnbrowse.Focus()
                retTrueFalse = False
                Exit Function
            End If
            If Not splitpageRange Then

                ' Val of an empty or non-numeric box is 0, so this size check passes and the
                ' checks below catch it; a count of 15 against a 12-page file fails here.
                If Val(txtpage.Text) > totalPage Then
                    MsgBox("Split By page bigger than Total pages")
                    txtpage.Text = ""
                    txtpage.Focus()
                    retTrueFalse = False
                    Exit Function
                End If

                If txtpage.Text.Trim = "" Then
                    MsgBox("Split By page not selected")
                    txtpage.Text = ""
                    txtpage.Focus()
                    retTrueFalse = False
                    Exit Function

                End If
                If Not IsNumeric(txtpage.Text) Then
                    MsgBox("Split By page should be numeric")
                    txtpage.Text = ""
                    txtpage.Focus()
                    retTrueFalse = False
                    Exit Function
                End If


            ElseIf splitpageRange Then
                ' In range mode only emptiness is checked; the range text goes unparsed to
                ' splitAndMerge.
                If txtpagerange.Text.Trim = "" Then
                    MsgBox("No Page Range field ")
                    txtpagerange.Focus()
                    retTrueFalse = False
                    Exit Function
                End If

            End If

        Catch ex As Exception
        End Try
        Return retTrueFalse
    End Function

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        If lstFiles.SelectedItems.Count = 0 Then
            MessageBox.Show("Select item to remove", "Select Item", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim currPosition As Integer = lstFiles.SelectedItems(0).Index
        If currPosition > -1 Then
            ' Blanking the name marks the slot for removal; refreshList then compacts the arrays,
            ' so later entries move up one row.
            pdf.filename(currPosition) = ""

            refreshList()
            ' The counter is lowered after compaction, so it again equals the number of rows.
            AddFileCounter = AddFileCounter - 1
            Try
                ' Selects the row above the removed one; for row 0 this index is -1, and the
                ' resulting exception is ignored.
                lstFiles.Items(currPosition - 1).Selected = True
                lstFiles.Items(currPosition - 1).EnsureVisible()
            Catch ex As Exception
            End Try
        Else

        End If
    End Sub

    Private Sub TabPDFPreview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPDFPreview.SelectedIndexChanged
        Try
            ' Tab 0 shows the source file, and tab n shows pdf.splitFilePath(n - 1); any
            ' navigation error is ignored.
            If splitAndView Then
                If TabPDFPreview.SelectedIndex = 0 Then

                    pdfPreview.Navigate(sourceFilePath)
                Else
                    Dim SplitPath As String = pdf.splitFilePath(TabPDFPreview.SelectedIndex - 1)
                    pdfPreview.Navigate(SplitPath)
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Clears the names of an earlier split, runs the same split as btnSplit, then adds one
    ''' preview tab per non-empty split name and shows the first split file.
    ''' </summary>
    Private Sub btnSplview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplview.Click

        If checkTextFields() Then
            removePreFile()
            Dim baseFileName As String
            Dim objSplit As New PDFSplitMerge.clsSplit

            baseFileName = VB.Replace(txtbasefile.Text, ".pdf", "")
            btncancel.Enabled = False
            Dim currSplitFile As String
            Dim i As Integer
            If splitpageRange Then
                objSplit.splitAndMerge(txtpagerange.Text, sourceFilePath, txtDestination.Text, baseFileName)
            Else
                objSplit.splitByNPages(sourceFilePath, txtDestination.Text, baseFileName, CInt(txtpage.Text))

            End If
            btnSplit.Enabled = False
            btnSplview.Enabled = False
            ' Tabs are added only when preview is on; each takes a split name as its text, and the
            ' tab handler maps tab n to pdf.splitFilePath(n - 1).
            If pdf.showPreview Then

                Dim tabsplitpage As TabPage
                For i = 0 To pdf.splitFileNames.GetUpperBound(0)

                    currSplitFile = pdf.splitFileNames(i)
                    If Not currSplitFile = "" Then
                        tabsplitpage = New TabPage(currSplitFile)
                        TabPDFPreview.Controls.Add(tabsplitpage)
                    End If

                Next
                showPreviewSplit(pdf.splitFilePath(0))
            End If

            btncancel.Enabled = True
            ' From here on, the tab handler navigates when the user switches tabs.
            splitAndView = True
        End If

    End Sub

    ''' <summary>
    ''' Blanks every stored split name and removes the tab after the source tab once for each
    ''' non-empty name. Removal errors are ignored.
    ''' </summary>
    Private Sub removePreFile()
        Dim i As Integer

        For i = 0 To pdf.splitFileNames.GetUpperBound(0)
            If Not pdf.splitFileNames(i) = "" Then
                Try
                    ' Removing at index 1 each time works because each removal shifts the later
                    ' tabs down, leaving tab 0 for the source file.
                    TabPDFPreview.TabPages.RemoveAt(1)
                Catch ex As Exception
                End Try
                pdf.splitFileNames(i) = ""
            End If

        Next

    End Sub

    Private Sub lstFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFiles.Click
        If lstFiles.SelectedItems.Count = 0 Then

        Else

            ' The row index is the slot in the pdf arrays, so a click previews that entry's stored
            ' path in the merge pane.
            If lstFiles.SelectedItems(0).Index >= 0 Then
                showPreviewMerge(pdf.filename(lstFiles.SelectedItems(0).Index))
            End If
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstFiles.Items.Clear()
        lstFiles.Refresh()
        ' The ABCpdf license is set at load, before any handler creates a Doc.
        WebSupergoo.ABCpdf4.XSettings.License = "YOUR-ABCPDF-LICENSE-KEY"

        TabMerge.Visible = False

    End Sub
    ''' <summary>
    ''' Chooses what the merge pane shows: the file itself when preview is on and the reader check
    ''' passes, the not-available page when preview is on but the check fails, and the no-preview
    ''' page when preview is off.
    ''' </summary>
    Sub showPreviewMerge(ByVal filename As String)
        If pdf.showPreview Then
            If pdf.IsARInstalled Then
                AxWebMergePrev.Navigate(filename)
            Else
                AxWebMergePrev.Navigate(AcReaderNotInstalled)
            End If

        Else
            AxWebMergePrev.Navigate(NoPreviewPage)
        End If

    End Sub
    ''' <summary>
    ''' Makes the same choice as showPreviewMerge for the split pane, with one more step: when
    ''' Radioinside is not checked, Process.Start opens the file in the program the system
    ''' associates with it instead of in the pane. Any error here is ignored.
    ''' </summary>
    Sub showPreviewSplit(ByVal previewFilename As String)

        Try

            pdfPreview.Visible = True

            If pdf.showPreview Then

                If pdf.IsARInstalled Then


                    If Radioinside.Checked Then

                        pdfPreview.Navigate(previewFilename)
                    Else

                        Process.Start(previewFilename)
                    End If
                Else
                    pdfPreview.Navigate(AcReaderNotInstalled)
                End If
            Else
                pdfPreview.Navigate(NoPreviewPage)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the split inputs and unticks the base-name box; sourceFilePath, totalPage and the
    ''' split buttons keep their current state.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        txtbasefile.Text = ""
        txtpage.Text = ""
        txtpagerange.Text = ""
        txtDestination.Text = ""
        txtbasefile.Text = ""
        txtFileName.Text = ""
        chkusername.Checked = False
    End Sub

    Private Sub btnCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel2.Click
        ' Resets slots 0 through 1000 of the four pdf arrays and then zeroes the counter, so the
        ' refreshList call finds no names and leaves the list empty.
        Dim j As Integer = 0
        Do Until j > 1000

            pdf.filename(j) = ""
            pdf.totalPages(j) = 0
            pdf.pageFrom(j) = 0
            pdf.pageTo(j) = 0
            j = j + 1
        Loop
        lstFiles.Items.Clear()
        AddFileCounter = 0
        refreshList()
    End Sub

    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Releases the form's resources once the window has closed.
        MyBase.Dispose(True)
    End Sub

    Private Sub TabSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabSplit.Click

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
