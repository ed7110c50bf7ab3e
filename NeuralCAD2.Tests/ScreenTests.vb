Public Class ScreenTests

    <Fact>
    Public Sub NextOpensTheChosenNetworksParameterScreen()
        Fresh()
        Dim choose As New ChooseNetwork
        choose.Show()
        ' Without an operation and a network type the user is told, and the screen stays.
        Assert.Single(Answering(Sub() choose.cmdNext.PerformClick()))
        Assert.True(choose.Visible)
        choose.ChoiceEncode.Checked = True
        choose.ChoiceBPN.Checked = True
        choose.ManualEntry.Checked = True
        choose.cmdNext.PerformClick()
        Assert.False(choose.Visible)
        Assert.Equal(1, m_iEncodeBPNFlag)
        Shown(Of EncodeBPN)()
    End Sub

    ''' <summary>
    ''' Next (OK on ChooseThreshold) with a box cleared: the user is told, the screen stays and the
    ''' globals set from its boxes keep their values.
    ''' </summary>
    <Fact>
    Public Sub AnEntryThatIsNoNumberIsReportedAndTheScreenStays()
        Fresh()
        Dim cases As New Dictionary(Of Form, String) From {{New EncodeBPN, "MaxIterations"}, {New EncodeBSB, "ErrorThreshold"},
            {New EncodeCPN, "NumberTimeSteps"}, {New EncodeFAM, "SizeB"}, {New EncodeBM, "MaxIterations"}, {New EncodeDA, "InputSize"},
            {New RecallBSB, "ErrorThreshold"}, {New ChooseThreshold, "LinearSlope"}}
        For Each screen As Form In cases.Keys
            m_iGInputVectorSize = 0 : m_iGOutputVectorSize = 0 : m_dGRecall_beta = 0
            screen.Show()
            If TypeOf screen Is ChooseThreshold Then DirectCast(screen, ChooseThreshold).OptionLinear.Checked = True
            screen.Controls.Find(cases(screen), True)(0).Text = ""
            Dim button As Button = screen.Controls.Find(If(TypeOf screen Is ChooseThreshold, "cmdOk", "cmdNext"), True)(0)
            Assert.Single(Answering(Sub() button.PerformClick()))
            Assert.True(screen.Visible)
            Assert.Equal(1, Application.OpenForms.Cast(Of Form)().Count(Function(f) f.Visible))
            Assert.Equal({0, 0, 0, 0}, {m_iGInputVectorSize, m_iGOutputVectorSize, m_dGRecall_beta, m_iLinearFlag})
            screen.Dispose()
        Next
    End Sub

    ''' <summary>A network or training file path typed into the box, not browsed, is the one Next passes on.</summary>
    <Fact>
    Public Sub PathsTypedIntoTheBoxesAreUsedOnNext()
        Fresh()
        For Each screen As Form In {New RecallBM, New RecallBPN, New RecallBSB, New RecallCPN, New RecallDA}
            m_sGNetworkName = ""
            screen.Show()
            screen.Controls.Find("InputPath", True)(0).Text = "net.txt"
            CType(screen.Controls.Find("cmdNext", True)(0), Button).PerformClick()
            Assert.Equal("net.txt", m_sGNetworkName)
        Next
        Dim files As New TrainingFiles
        files.Show()
        files.InputPath.Text = "in.txt" : files.OutputPath.Text = "out.txt"
        files.cmdNext.PerformClick()
        Assert.Equal({"in.txt", "out.txt"}, {m_sGInputVectorFile, m_sGOutputVectorFile})
    End Sub

End Class
