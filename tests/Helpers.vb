Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

' The tests share the module pdf and one display, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sample PDFs whose pages can be told apart, a fresh Form1 for each test, and answers to the
''' dialogs that the program opens.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Form As Form1

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        For Each slots As Array In New Array() {pdf.filename, pdf.totalPages, pdf.pageFrom, pdf.pageTo, pdf.splitFileNames, pdf.splitFilePath}
            Array.Clear(slots, 0, slots.Length)
        Next
        Form = New Form1()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>
    ''' Writes a PDF of the given number of pages into Folder, numbered from first; page k is
    ''' 100 + k points wide.
    ''' </summary>
    Protected Function MakePdf(ByVal name As String, ByVal pages As Integer, Optional ByVal first As Integer = 1) As String
        Dim document As New PdfDocument()
        For k As Integer = first To first + pages - 1
            document.AddPage().Width = PdfSharp.Drawing.XUnit.FromPoint(100 + k)
        Next
        Dim file As String = Path.Combine(Folder, name)
        document.Save(file)
        Return file
    End Function

    ''' <summary>
    ''' Chooses a new split source of the given number of pages through Browse..., as a user does.
    ''' </summary>
    Protected Function ChooseSource(ByVal pages As Integer) As String
        Dim source As String = MakePdf("source.pdf", pages)
        ChoosingFile(Form.OFD, AddressOf Form.btnBrowseFile.PerformClick, source)
        Return source
    End Function

    ''' <summary>
    ''' The source page numbers that the program drew onto each page of the file, in order.
    ''' </summary>
    Protected Shared Function PagesOf(ByVal file As String) As Integer()
        Return PdfReader.Open(file, PdfDocumentOpenMode.Import).Pages.Cast(Of PdfPage)().Select(
            Function(page)
                Dim xobjects As PdfDictionary = page.Resources.Elements.GetDictionary("/XObject")
                Dim form As PdfDictionary = CType(CType(xobjects.Elements.Values.First(), PdfSharp.Pdf.Advanced.PdfReference).Value, PdfDictionary)
                Dim box As PdfArray = form.Elements.GetArray("/BBox")
                Return CInt(box.Elements.GetReal(2) - box.Elements.GetReal(0)) - 100
            End Function).ToArray()
    End Function

    ''' <summary>
    ''' Runs action while a timer answers the dialogs that it opens: each message box is closed and
    ''' its text returned; any other modal form is handed to answer.
    ''' </summary>
    Protected Shared Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim messages As New List(Of String)
        Dim text As FieldInfo = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim answered As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 50}
            ' Each answer is posted, so that a dialog that it opens in turn finds the timer free.
            AddHandler timer.Tick,
                Sub()
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso answered.Add(f)).ToList()
                        If text.DeclaringType.IsInstanceOfType(dialog) Then
                            messages.Add(CStr(text.GetValue(dialog)))
                            dialog.BeginInvoke(New Action(AddressOf dialog.Close))
                        ElseIf answer IsNot Nothing Then
                            dialog.BeginInvoke(Sub() answer(dialog))
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return messages
    End Function

    ''' <summary>
    ''' Runs click while a file dialog that it opens is answered with the files, which share a
    ''' folder.
    ''' </summary>
    Protected Shared Function ChoosingFile(ByVal dialog As FileDialog, ByVal click As Action, ByVal ParamArray files() As String) As List(Of String)
        dialog.InitialDirectory = Path.GetDirectoryName(files(0))
        Return Answering(click,
            Sub(shown)
                Dim field As Func(Of String, Object) = Function(name) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                CType(field("fileNameComboBox"), ComboBox).Text = If(files.Length = 1, files(0), String.Join(" ", files.Select(Function(f) """" & Path.GetFileName(f) & """")))
                CType(field("openSaveButton"), Button).PerformClick()
            End Sub)
    End Function

    ''' <summary>
    ''' Runs click while the folder chooser that it opens is answered with folder.
    ''' </summary>
    Protected Shared Function ChoosingFolder(ByVal folder As String, ByVal click As Action) As List(Of String)
        Return Answering(click,
            Sub(shown)
                Dim tree As TreeView = AllControls(shown).OfType(Of TreeView)().First()
                Dim dialog As Object = tree.GetType().GetField("parentDialog", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(tree)
                GetType(FolderBrowserDialog).GetField("selectedPath", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dialog, folder)
                AllControls(shown).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
            End Sub)
    End Function

    Protected Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) AllControls(c).Concat({c}))
    End Function
End Class
