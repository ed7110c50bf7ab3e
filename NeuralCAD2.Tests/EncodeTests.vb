''' <summary>
''' Start on EncodeWindow trains each network type from the training files its data entry screen
''' writes, with the globals its parameter screen sets, and shows one grid row per presentation.
''' </summary>
Public Class EncodeTests

    ''' <summary>
    ''' Clicks Start inside Answering, which closes each modal dialog with OK, and requires that
    ''' exactly one dialog opened during training.
    ''' </summary>
    Private Shared Sub Start(ByVal window As EncodeWindow)
        Assert.Single(Answering(Sub() window.cmdStart.PerformClick()))
    End Sub

    ''' <summary>
    ''' Moves the grid's current cell to the given row and column before reading its text, so a
    ''' blank or non-numeric cell makes CDbl throw and fails the test.
    ''' </summary>
    Private Shared Function Cell(ByVal grid As AxubGridControl.AxubGrid, ByVal iRow As Integer, ByVal iCol As Integer) As Double
        grid.Row = iRow : grid.Col = iCol
        Return CDbl(grid.CtlText)
    End Function

    ''' <summary>Answers ChooseThreshold with the given option, then OK.</summary>
    Private Shared Function Choosing(ByVal opt As Func(Of ChooseThreshold, RadioButton)) As Action(Of Form)
        ' Answering runs this on the dialog through BeginInvoke; the option is checked before OK
        ' is clicked, so OK is pressed with that choice selected.
        Return Sub(f)
                   opt(f).Checked = True
                   DirectCast(f, ChooseThreshold).cmdOk.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub BpnLearnsItsTargetsAndStopsAtTheErrorThreshold()
        Fresh()
        m_iEncodeBPNFlag = 1
        m_iGInputVectorSize = 2 : m_iGHiddenLayerSize = 3 : m_iGOutputVectorSize = 2
        dGInputScale = 10 : dGOutputScale = 10 : dGAlpha = 0.75 : dGBeta = 0.25
        dGErrorThreshold = 0.001 : iGMaxIterations = 5000 : m_iLogisticFlag = 1
        Dim window As EncodeWindow = EnterTrainingData({New Double() {1, 9}, New Double() {9, 1}}, {New Double() {2, 8}, New Double() {8, 2}})
        Start(window)
        ' One row per pattern presentation, fewer than the cap's 5002 passes of 2.
        Dim iRows As Integer = window.IterationsGrid.Rows
        Assert.InRange(iRows, 2, 2 * 5000)
        ' Each per-presentation grid must have exactly as many rows as IterationsGrid.
        For Each grid As AxubGridControl.AxubGrid In {window.InputValuesGrid, window.InputNodesGrid, window.OutputValuesGrid, window.ErrorValuesGrid, window.HiddenNodesGrid, window.OutputNodesGrid}
            Assert.Equal(iRows, grid.Rows)
        Next
        ' Rows iRows - 1 and iRows hold the last presentations of patterns 1 and 2: targets (2, 8)
        ' and (8, 2) divided by output scale 10 give (0.2, 0.8) and (0.8, 0.2), allowed within
        ' 0.01.
        Assert.InRange(Cell(window.OutputValuesGrid, iRows - 1, 1), 0.19, 0.21)
        Assert.InRange(Cell(window.OutputValuesGrid, iRows - 1, 2), 0.79, 0.81)
        Assert.InRange(Cell(window.OutputValuesGrid, iRows, 1), 0.79, 0.81)
        Assert.InRange(Cell(window.OutputValuesGrid, iRows, 2), 0.19, 0.21)
    End Sub

    <Fact>
    Public Sub CpnWinnersOutstarLearnsEachPatternsTargets()
        Fresh()
        m_iEncodeCPNFlag = 1
        m_iGInputVectorSize = 3 : m_iGHiddenLayerSize = 2 : m_iGOutputVectorSize = 3
        dGBeta = 0.5 : dGGamma = 0.5 : m_iGNumTimeSteps = 100
        Dim targets As Double()() = {New Double() {0.2, 0.4, 0.6}, New Double() {0.9, 0.5, 0.1}}
        Dim window As EncodeWindow = EnterTrainingData({New Double() {3, 0, 4}, New Double() {0, 2, 0}}, targets)
        Start(window)
        ' IterationsGrid and InputValuesGrid take one row per pattern, while the error and output
        ' grids take 99 per pattern, so 2 patterns give 198.
        Assert.Equal({2, 2, 198, 198}, {window.IterationsGrid.Rows, window.InputValuesGrid.Rows, window.ErrorValuesGrid.Rows, window.OutputValuesGrid.Rows})
        ' After both patterns, each one's winner (the unit column of v nearest its normalised input)
        ' sits on that input and holds its targets in w. The inputs are orthogonal, so the second
        ' pattern wins the other node.
        Dim v(,) As Double = Field(window, "v"), w(,) As Double = Field(window, "w")
        ' Dividing (3, 0, 4) by its length 5 and (0, 2, 0) by its length 2 gives these unit
        ' vectors.
        Dim inputs As Double()() = {New Double() {0.6, 0, 0.8}, New Double() {0, 1, 0}}
        For L As Integer = 1 To 2
            Dim a As Double() = inputs(L - 1)
            Dim dot As Func(Of Integer, Double) = Function(J) a(0) * v(1, J) + a(1) * v(2, J) + a(2) * v(3, J)
            ' The hidden unit whose column of v has the larger dot product wins, and a tie goes to
            ' unit 2.
            Dim winner As Integer = If(dot(1) > dot(2), 1, 2)
            For K1 As Integer = 1 To 3
                ' Row 99 * L is pattern L's last output row (99, then 198), and every comparison
                ' is to 3 decimal places.
                Assert.Equal(targets(L - 1)(K1 - 1), Cell(window.OutputValuesGrid, 99 * L, K1), 3)
                Assert.Equal(a(K1 - 1), v(K1, winner), 3)
                Assert.Equal(targets(L - 1)(K1 - 1), w(winner, K1), 3)
            Next
        Next
    End Sub

    <Fact>
    Public Sub DaWeightsSumOuterProductsLessIdentity()
        Fresh()
        m_iEncodeDAFlag = 1
        m_iGInputVectorSize = 4
        Dim window As EncodeWindow = EnterTrainingData({New Double() {1, -1, 1, -1}, New Double() {1, 1, -1, -1}})
        Start(window)
        Dim wmatrix(,) As Integer = Field(window, "wmatrix")
        ' wmatrix is read row by row, and each entry sums the patterns' component products, with
        ' the diagonal's 1 + 1 = 2 taken to 0: wmatrix(1, 4) = 1 * -1 + 1 * -1 = -2 and wmatrix(1,
        ' 2) = -1 + 1 = 0.
        Assert.Equal({0, 0, 0, -2, 0, 0, -2, 0, 0, -2, 0, 0, -2, 0, 0, 0}, From J In Enumerable.Range(1, 4) From K1 In Enumerable.Range(1, 4) Select wmatrix(J, K1))
    End Sub

    <Fact>
    Public Sub FamWeightsAreComponentwiseMinima()
        Fresh()
        m_iEncodeFAMFlag = 1
        m_iGInputVectorSize = 2 : m_iGOutputVectorSize = 3
        Dim window As EncodeWindow = EnterTrainingData({New Double() {0.3, 0.8}, New Double() {0.5, 0.1}}, {New Double() {0.7, 0.2, 0.5}, New Double() {0.4, 0.6, 0.9}})
        Start(window)
        ' FAM reads the first vector of each file.
        Dim w(,) As Double = Field(window, "w")
        Assert.Equal({0.3, 0.2, 0.3, 0.7, 0.2, 0.5}, {w(1, 1), w(1, 2), w(1, 3), w(2, 1), w(2, 2), w(2, 3)})
    End Sub

    <Fact>
    Public Sub ChangedActivationChoiceTakesEffect()
        Fresh()
        m_iEncodeBPNFlag = 1
        Dim bpn As New EncodeBPN
        bpn.Show()
        ' Logistic is chosen first, and Next on the untouched data entry screen then opens
        ' EncodeWindow, with Register closed with OK.
        Answering(Sub() bpn.cmdNext.PerformClick(), Choosing(Function(d) d.OptionLogistic))
        Answering(Sub() Shown(Of EncodeDataEntry)().cmdNext.PerformClick())
        Shown(Of EncodeWindow)().cmdChangeParameters.PerformClick()
        Answering(Sub() Shown(Of EncodeBPN)().cmdNext.PerformClick(), Choosing(Function(d) d.OptionTanh))
        Shown(Of EncodeWindow)()
        ' After tanh replaces logistic through Change Parameters, ThresholdValue(1) must equal
        ' tanh(1) to 12 places.
        Assert.Equal(Math.Tanh(1), ThresholdValue(1), 12)
    End Sub

End Class
