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
    ''' Types the training vectors into EncodeDataEntry as a user does (one row each, Add Vector
    ''' between them), then Next: the files are written, Register is answered and EncodeWindow opens.
    ''' </summary>
    Public Function EnterTrainingData(ByVal inputs As Double()(), ByVal outputs As Double()()) As EncodeWindow
        Dim entry As New EncodeDataEntry
        entry.Show()
        For L As Integer = 0 To inputs.Length - 1
            If L > 0 Then entry.cmdAddVector.PerformClick()
            For J As Integer = 0 To inputs(L).Length - 1
                entry.InputGrid.Row = L + 2 : entry.InputGrid.Col = J + 2 : entry.InputGrid.CtlText = CStr(inputs(L)(J))
            Next
            For J As Integer = 0 To outputs(L).Length - 1
                entry.OutputGrid.Row = L + 2 : entry.OutputGrid.Col = J + 2 : entry.OutputGrid.CtlText = CStr(outputs(L)(J))
            Next
        Next
        Answering(Sub() entry.cmdNext.PerformClick())
        Return Shown(Of EncodeWindow)()
    End Function

    ''' <summary>Answers the file dialog that a click opens with the given file.</summary>
    Public Sub Pick(ByVal dialog As FileDialog, ByVal sFile As String, ByVal click As Action)
        dialog.FileName = sFile
        Answering(click, Sub(f) Descendants(f).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick())
    End Sub

    Private Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(child) {child}.Concat(Descendants(child)))
    End Function

    ''' <summary>A form's private field.</summary>
    Public Function Field(ByVal form As Object, ByVal sName As String) As Object
        Return form.GetType().GetField(sName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form)
    End Function

End Module
