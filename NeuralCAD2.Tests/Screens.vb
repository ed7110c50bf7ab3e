Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: a fresh folder for the training files the screens write, and an answer to each
''' modal dialog (message boxes, ChooseThreshold, Register, file dialogs) a screen opens.
''' </summary>
Friend Module Screens

    ''' <summary>Makes a new empty folder the current one and resets the program's globals.</summary>
    Public Sub Fresh()
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "NeuralCAD2.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sFolder)
        Directory.SetCurrentDirectory(sFolder)
        InitializeGlobals()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs the action while a timer answers each modal dialog that opens: answer gets the dialog, or
    ''' else it is closed with OK. Returns the dialogs' titles and texts.
    ''' </summary>
    Public Function Answering(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal AndAlso f.Visible AndAlso answered.Add(f) Then
                                           seen.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                           If answer Is Nothing Then f.DialogResult = DialogResult.OK Else f.BeginInvoke(answer, f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    Public Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last(Function(f) f.Visible)
    End Function

    ''' <summary>
    ''' Types the training vectors into the data entry screen as a user does (Add Vector for each
    ''' one after the first, then one row each), then Next: the files are written, Register is
    ''' answered and EncodeWindow opens. Without outputs the screen is EncodeDataEntry2 (BSB, DA).
    ''' </summary>
    Public Function EnterTrainingData(ByVal inputs As Double()(), Optional ByVal outputs As Double()() = Nothing) As EncodeWindow
        Dim entry As Form = If(outputs Is Nothing, CType(New EncodeDataEntry2, Form), New EncodeDataEntry)
        entry.Show()
        For L As Integer = 1 To inputs.Length - 1
            CType(entry.Controls.Find("cmdAddVector", True)(0), Button).PerformClick()
        Next
        TypeRows(entry, "InputGrid", inputs)
        If outputs IsNot Nothing Then TypeRows(entry, "OutputGrid", outputs)
        Answering(Sub() CType(entry.Controls.Find("cmdNext", True)(0), Button).PerformClick())
        Return Shown(Of EncodeWindow)()
    End Function

    Private Sub TypeRows(ByVal entry As Form, ByVal sGrid As String, ByVal vectors As Double()())
        Dim grid As AxubGridControl.AxubGrid = entry.Controls.Find(sGrid, True)(0)
        For L As Integer = 0 To vectors.Length - 1
            For J As Integer = 0 To vectors(L).Length - 1
                grid.Row = L + 2 : grid.Col = J + 2 : grid.CtlText = CStr(vectors(L)(J))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Answers the file dialog that a click opens with the given file, or with Cancel where sFile is
    ''' Nothing, and each message box with OK. Returns the message boxes' texts.
    ''' </summary>
    Public Function Pick(ByVal dialog As FileDialog, ByVal sFile As String, ByVal click As Action) As List(Of String)
        Dim messages As New List(Of String)
        If sFile IsNot Nothing Then dialog.FileName = sFile
        Answering(click, Sub(f)
                             If f.GetType().Name = "MessageBoxForm" Then
                                 messages.Add(Field(f, "msgbox_text"))
                                 f.DialogResult = DialogResult.OK
                             Else
                                 Descendants(f).OfType(Of Button)().First(Function(b) If(sFile Is Nothing, b.Text = "Cancel", b.Text = "Save" OrElse b.Text = "Open")).PerformClick()
                             End If
                         End Sub)
        Return messages
    End Function

    Private Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(Descendants(child)))
    End Function

    ''' <summary>A form's private field.</summary>
    Public Function Field(ByVal form As Object, ByVal sName As String) As Object
        Return form.GetType().GetField(sName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
    End Function

End Module
