' Dialog for picking the threshold function. On OK it checks that the chosen function's boxes hold
' numbers, clears all six flags, sets the chosen one to 1 with that function's slope or
' boundaries, then hides itself. Loading checks logistic, so logistic stays the choice until
' another is picked.
Partial Public Class ChooseThreshold

    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' A box of the chosen function without a number is reported, and the earlier choice stays.
        If OptionLinear.Checked AndAlso Not EntriesAreNumbers(LinearSlope) Then Exit Sub
        If OptionRamp.Checked AndAlso Not EntriesAreNumbers(RampBoundary) Then Exit Sub
        ' Step needs both boundaries. Only the chosen function's boxes are checked, so text left
        ' in the other boxes is ignored.
        If OptionStep.Checked AndAlso Not EntriesAreNumbers(StepUpperBoundary, StepLowerBoundary) Then Exit Sub
        ' Earlier choices are cleared, so only the chosen flag is set to 1.
        m_iLinearFlag = 0
        m_iRampFlag = 0
        m_iStepFlag = 0
        m_iLogisticFlag = 0
        m_iTanhFlag = 0
        m_iRatioSquaresFlag = 0
        If OptionLinear.Checked Then
            m_iLinearFlag = 1
            dGLinearSlope = LinearSlope.Text
            GoTo fineOk
        ElseIf OptionRamp.Checked Then
            m_iRampFlag = 1
            dGRampBoundary = RampBoundary.Text
            GoTo fineOk
        ElseIf OptionStep.Checked Then
            m_iStepFlag = 1
            dGStepUpperBoundary = StepUpperBoundary.Text
            dGStepLowerBoundary = StepLowerBoundary.Text
            GoTo fineOk
        ElseIf OptionLogistic.Checked Then
            m_iLogisticFlag = 1
            GoTo fineOk
        ElseIf OptionTanh.Checked Then
            m_iTanhFlag = 1
            GoTo fineOk
        ElseIf OptionRatioSquares.Checked Then
            m_iRatioSquaresFlag = 1
            GoTo fineOk
        Else
            ' Reached only if no option is checked, and it falls back to logistic, matching the
            ' default set on load.
            m_iLogisticFlag = 1
        End If

fineOk:

        ' Hiding rather than closing keeps this form instance for reuse.
        Me.Hide()

    End Sub

    Private Sub ChooseThreshold_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set logistic as standard
        OptionLogistic.Checked = True

    End Sub
End Class
