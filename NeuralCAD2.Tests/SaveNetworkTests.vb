Imports System.IO

''' <summary>
''' Trains a small network in EncodeWindow, saves it with Save Network and loads the file back
''' through RecallDataEntry's Browse, then compares the recall globals with the window's private
''' arrays.
''' </summary>
Public Class SaveNetworkTests

    <Fact>
    Public Sub SaveNetworkWritesWhatRecallLoadsBack()
        Fresh()
        m_iEncodeBPNFlag = 1
        m_iGInputVectorSize = 2 : m_iGHiddenLayerSize = 3 : m_iGOutputVectorSize = 1
        dGInputScale = 1 : dGOutputScale = 1 : dGAlpha = 0.5 : dGBeta = 0.5
        dGErrorThreshold = 0.1 : iGMaxIterations = 5 : m_iLogisticFlag = 1
        Dim window As EncodeWindow = EnterTrainingData({New Double() {0, 1}, New Double() {1, 0}}, {New Double() {1}, New Double() {0}})
        Answering(Sub() window.cmdStart.PerformClick())
        Assert.True(window.cmdSaveNetwork.Enabled)
        Dim sNetwork As String = Path.GetFullPath("bpn.net")
        ' Pick answers the save dialog with a full path inside the test's fresh folder.
        Pick(window.cdlgSaveNetwork, sNetwork, Sub() window.cmdSaveNetwork.PerformClick())

        m_iGRecallBPNFlag = 1
        Dim recall As New RecallDataEntry
        recall.Show()
        Pick(recall.cdlgNetworkPath, sNetwork, Sub() recall.cmdBrowseNetwork.PerformClick())
        ' The loaded sizes are input, hidden and output: 2, 3 and 1 here.
        Assert.Equal({2, 3, 1}, {m_iGRecall_n, m_iGRecall_p, m_iGRecall_q})
        Dim v(,) As Double = Field(window, "v"), w(,) As Double = Field(window, "w")
        Dim theta() As Double = Field(window, "theta"), gamma() As Double = Field(window, "Gamma")
        For I As Integer = 1 To 2
            For J As Integer = 1 To 3
                ' Matching to 12 decimal places requires the file to keep the trained weights at
                ' nearly full precision.
                Assert.Equal(v(I, J), m_dGRecall_v(I, J), 12)
            Next
        Next
        For J As Integer = 1 To 3
            Assert.Equal(w(J, 1), m_dGRecall_w(J, 1), 12)
            Assert.Equal(theta(J), m_dGRecall_theta(J), 12)
        Next
        ' With a single output unit, gamma has only one entry to compare.
        Assert.Equal(gamma(1), m_dGRecall_gamma(1), 12)
    End Sub

    <Fact>
    Public Sub BsbSavedWeightsReproduceItsPatternsInRecall()
        Fresh()
        m_iEncodeBSBFlag = 1
        m_iGInputVectorSize = 4 : dGAlpha = 0.25 : dGErrorThreshold = 0.01
        Dim patterns As Double()() = {New Double() {1, 1, 1, 1}, New Double() {1, -1, 1, -1}, New Double() {1, 1, -1, -1}}
        Dim window As EncodeWindow = EnterTrainingData(patterns)
        Answering(Sub() window.cmdStart.PerformClick())
        ' The input and error grids must each have one row for every row of IterationsGrid.
        Assert.Equal(window.IterationsGrid.Rows, window.InputValuesGrid.Rows)
        Assert.Equal(window.IterationsGrid.Rows, window.ErrorValuesGrid.Rows)
        Pick(window.cdlgSaveNetwork, Path.GetFullPath("bsb.net"), Sub() window.cmdSaveNetwork.PerformClick())

        ' These globals select BSB for RecallDataEntry before it is shown.
        m_iGRecallBSBFlag = 1 : m_iGInputFlag = 1
        Dim recall As New RecallDataEntry
        recall.Show()
        Pick(recall.cdlgNetworkPath, Path.GetFullPath("bsb.net"), Sub() recall.cmdBrowseNetwork.PerformClick())
        For Each p As Double() In patterns
            For I As Integer = 1 To 4
                Dim weight_sum As Double = 0
                For J As Integer = 1 To 4
                    weight_sum += m_dGRecall_w(I, J) * p(J - 1)
                Next
                ' Within twice the tolerance: a pattern's error is checked before its last update.
                Assert.InRange(weight_sum, p(I - 1) - 0.02, p(I - 1) + 0.02)
            Next
            ' The pattern's corner of the box recalls itself.
            Dim corner As Double() = p.Select(Function(x) x / 2).ToArray()
            Assert.Equal(corner, RecallTests.Typed(recall, corner))
        Next
    End Sub

End Class
