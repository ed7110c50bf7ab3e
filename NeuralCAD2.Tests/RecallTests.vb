Imports System.IO

''' <summary>
''' Recall as a user runs it: ChooseNetwork (Recall, a type, Manual or File) opens RecallDataEntry,
''' Browse loads a network written in Save Network's format with known weights, an input is typed
''' (or read from a file) and Enter Data / Start shows the output.
''' </summary>
Public Class RecallTests

    Private Function Recall(ByVal choice As Func(Of ChooseNetwork, RadioButton), ByVal sNetwork As String, Optional ByVal bFile As Boolean = False) As RecallDataEntry
        Fresh()
        Dim choose As New ChooseNetwork
        choose.Show()
        choose.ChoiceRecall.Checked = True
        choice(choose).Checked = True
        If bFile Then choose.FileEntry.Checked = True Else choose.ManualEntry.Checked = True
        choose.cmdNext.PerformClick()
        Dim form As RecallDataEntry = Shown(Of RecallDataEntry)()
        File.WriteAllText("net.txt", sNetwork)
        Pick(form.cdlgNetworkPath, Path.GetFullPath("net.txt"), Sub() form.cmdBrowseNetwork.PerformClick())
        Return form
    End Function

    ''' <summary>Types the input into row 1, clicks Enter Data and returns output row 1.</summary>
    Friend Shared Function Typed(ByVal form As RecallDataEntry, ByVal ParamArray input As Double()) As Double()
        For I As Integer = 1 To input.Length
            form.InputDataGrid.Row = 1 : form.InputDataGrid.Col = I : form.InputDataGrid.CtlText = CStr(input(I - 1))
        Next
        form.cmdEnterData.PerformClick()
        Return Output(form)
    End Function

    Private Shared Function Output(ByVal form As RecallDataEntry) As Double()
        Return Enumerable.Range(1, form.OutputDataGrid.Cols).Select(Function(J)
                                                                         form.OutputDataGrid.Row = 1 : form.OutputDataGrid.Col = J
                                                                         Return Val(form.OutputDataGrid.CtlText)
                                                                     End Function).ToArray()
    End Function

    Private Sub Near(ByVal expected As Double(), ByVal actual As Double())
        Assert.Equal(expected.Length, actual.Length)
        For I As Integer = 0 To expected.Length - 1
            Assert.Equal(expected(I), actual(I), 5)
        Next
    End Sub

    <Fact>
    Public Sub BPNGivesTheForwardPass()
        ' n 2, p 1, q 1, inscale 2, outscale 10; v (0.5, 1), w 2, theta 1, gamma -1.
        Dim form As RecallDataEntry = Recall(Function(c) c.ChoiceBPN, """BPN"",2,1,1,2,10,0.5,1,2,1,-1,")
        Dim s As Func(Of Double, Double) = Function(y) 1 / (1 + Math.Exp(-y))
        ' a = (4, 2) / 2; hidden s(2 * 0.5 + 1 * 1 + 1); output 10 * s(2 * hidden - 1).
        Near({10 * s(2 * s(3) - 1)}, Typed(form, 4, 2))
    End Sub

    <Fact>
    Public Sub BSBTakesOneClampedStep()
        ' w ((1, 0), (1, 0)); beta and gamma 0.5 as the screen shows them.
        Dim form As RecallDataEntry = Recall(Function(c) c.ChoiceBSB, """BSB"",2,1,0,1,0,")
        ' 0.4 + 0.5 * 0.4 clamps to 0.5; then 0.1 + 0.5 * 0.5 (the updated first element).
        Near({0.5, 0.35}, Typed(form, 0.4, 0.1))
    End Sub

    <Fact>
    Public Sub CPNGivesTheWinnersOutstar()
        ' v ((0.2, 0.9), (0.8, 0.1)), w ((1, 2), (3, 4)).
        Dim form As RecallDataEntry = Recall(Function(c) c.ChoiceCPN, """CPN"",2,2,2,0.2,0.9,0.8,0.1,1,2,3,4,")
        ' Input (1, 0): instar (0.2, 0.9), hidden unit 2 wins, output is w's row 2.
        Near({3, 4}, Typed(form, 1, 0))
    End Sub

    Private Const DANetwork As String = """DA"",3,0,-1,1,-1,0,-1,1,-1,0,"

    <Fact>
    Public Sub DAThresholdsEachUpdateAndRejectsAnotherType()
        ' Weights of the stored pattern (1, -1, 1). Each neuron sees the ones updated before it:
        ' 0 - 1 + 1 = 0 gives 0, then -1 and 1.
        Dim form As RecallDataEntry = Recall(Function(c) c.ChoiceDA, DANetwork)
        Near({0, -1, 1}, Typed(form, 1, 1, 1))

        File.WriteAllText("bsb.txt", """BSB"",1,1,")
        Assert.Equal({"Not correct network type!"}, Pick(form.cdlgNetworkPath, Path.GetFullPath("bsb.txt"), Sub() form.cmdBrowseNetwork.PerformClick()))

        ' A cancelled Browse loads nothing: the network in memory stays.
        Assert.Empty(Pick(form.cdlgNetworkPath, Nothing, Sub() form.cmdBrowseNetwork.PerformClick()))
        Near({0, -1, 1}, Typed(form, 1, 1, 1))
    End Sub

    <Fact>
    Public Sub FAMComposesMaxMinForwardAndBackward()
        ' n 2, p 3, w ((0.6, 0.2, 0.1), (0.5, 0.9, 0.3)).
        Dim form As RecallDataEntry = Recall(Function(c) c.ChoiceFAM, """FAM"",2,3,0.6,0.2,0.1,0.5,0.9,0.3,")
        Near({0.5, 0.8, 0.3}, Typed(form, 0.3, 0.8))
        form.FAMBackward.Checked = True
        Near({0.6, 0.5}, Typed(form, 0.7, 0.4, 1))
    End Sub

    <Fact>
    Public Sub FileEntryRecallsEveryVectorAndRecordsThem()
        Dim form As RecallDataEntry = Recall(Function(c) c.ChoiceDA, DANetwork, True)
        Assert.Equal("Start", form.cmdEnterData.Text)
        File.WriteAllText("vectors.txt", "3,1,1,1,1,-1,1,-1,-1,-1,")
        Pick(form.cdlgInputFilePath, Path.GetFullPath("vectors.txt"), Sub() form.cmdBrowseInputFile.PerformClick())
        form.cmdCheckRecord.Checked = True
        form.InputFile.Text = "in.txt" : form.OutputFile.Text = "out.txt"
        Answering(Sub() form.cmdEnterData.PerformClick())

        Dim read As Func(Of String, Double()) = Function(f) File.ReadAllText(f).Split(","c).Where(Function(t) t.Trim() <> "").Select(Function(t) Val(t)).ToArray()
        Near({1, 1, 1, 1, -1, 1, -1, -1, -1}, read("in.txt"))
        Near({0, -1, 1, 1, -1, 1, 0, 1, -1}, read("out.txt"))
        Near({0, 1, -1}, Output(form))
    End Sub

End Class
