' Collects the input and output vector file paths for a training or recall run and moves between
' the wizard's windows. Both paths are copied into shared globals that later windows read. The
' Encode and Recall flags, set elsewhere, choose the previous and next windows. They also decide
' whether an output file can be browsed for.
Option Strict Off
Option Explicit On
Public Class TrainingFiles
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A cancelled dialog exits early, so the text box and the global keep their old values.
    ''' </summary>
    Private Sub cmdBrowseIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseIn.Click
        If cdlgInputFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        InputPath.Text = cdlgInputFile.FileName
        ' The global is set from the text box, here and on Next, so both hold the same path.
        m_sGInputVectorFile = InputPath.Text
    End Sub


    ''' <summary>
    ''' Next copies OutputPath.Text into the global again, so this assignment only matters if the
    ''' form is left some other way.
    ''' </summary>
    Private Sub cmdBrowseOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseOut.Click
        If cdlgOutputFile.ShowDialog() <> DialogResult.OK Then Exit Sub
        OutputPath.Text = cdlgOutputFile.FileName
        m_sGOutputVectorFile = OutputPath.Text
    End Sub


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim ansValue As Integer
        ' MsgBox returns a MsgBoxResult, which is stored in an Integer under Option Strict Off.
        ' Choosing No leaves the form open.
        ansValue = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Cancel")
        If ansValue = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        'Call previous window, hide current one

        Dim frmWindowBPN As New EncodeBPN
        Dim frmWindowCPN As New EncodeCPN
        Dim frmWindowBSB As New EncodeBSB
        Dim frmWindowDA As New EncodeDA
        Dim frmWindowFAM As New EncodeFAM
        Dim frmWindowBM As New EncodeBM
        Dim frmWindowRecallBPN As New RecallBPN
        Dim frmWindowRecallCPN As New RecallCPN
        Dim frmWindowRecallBSB As New RecallBSB
        Dim frmWindowRecallDA As New RecallDA
        Dim frmWindowRecallFAM As New RecallFAM
        Dim frmWindowRecallBM As New RecallBM

        If m_iEncodeBPNFlag = 1 Then frmWindowBPN.Show()
        If m_iEncodeCPNFlag = 1 Then frmWindowCPN.Show()
        If m_iEncodeBSBFlag = 1 Then frmWindowBSB.Show()
        If m_iEncodeDAFlag = 1 Then frmWindowDA.Show()
        If m_iEncodeFAMFlag = 1 Then frmWindowFAM.Show()
        If m_iEncodeBMFlag = 1 Then frmWindowBM.Show()
        If m_iGRecallBPNFlag = 1 Then frmWindowRecallBPN.Show()
        If m_iGRecallCPNFlag = 1 Then frmWindowRecallCPN.Show()
        If m_iGRecallBSBFlag = 1 Then frmWindowRecallBSB.Show()
        If m_iGRecallDAFlag = 1 Then frmWindowRecallDA.Show()
        If m_iGRecallBMFlag = 1 Then frmWindowRecallBM.Show()
        If m_iGRecallFAMFlag = 1 Then frmWindowRecallFAM.Show()

        Me.Hide()

    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        Dim frmWindowEncode As New EncodeWindow
        Dim frmWindowRecallDataEntry As New RecallDataEntry

        ' Paths typed into the boxes count as well as browsed ones.
        m_sGInputVectorFile = InputPath.Text
        m_sGOutputVectorFile = OutputPath.Text
        ' One EncodeWindow instance serves every encode flag, so two set flags call Show twice on
        ' the same form rather than opening two windows.
        If m_iEncodeBPNFlag = 1 Then frmWindowEncode.Show()
        If m_iEncodeCPNFlag = 1 Then frmWindowEncode.Show()
        If m_iEncodeBSBFlag = 1 Then frmWindowEncode.Show()
        If m_iEncodeDAFlag = 1 Then frmWindowEncode.Show()
        If m_iEncodeFAMFlag = 1 Then frmWindowEncode.Show()
        If m_iEncodeBMFlag = 1 Then frmWindowEncode.Show()

        ' Recall flags lead to the data entry window instead. A recall and an encode flag set
        ' together would open both.
        If m_iGRecallBPNFlag = 1 Then frmWindowRecallDataEntry.Show()
        If m_iGRecallCPNFlag = 1 Then frmWindowRecallDataEntry.Show()
        If m_iGRecallBSBFlag = 1 Then frmWindowRecallDataEntry.Show()
        If m_iGRecallDAFlag = 1 Then frmWindowRecallDataEntry.Show()
        If m_iGRecallBMFlag = 1 Then frmWindowRecallDataEntry.Show()
        If m_iGRecallFAMFlag = 1 Then frmWindowRecallDataEntry.Show()

        Me.Hide()

    End Sub

    ''' <summary>
    ''' Any recall flag disables the output browse button. This handler leaves OutputPath untouched,
    ''' so Next still copies whatever text it holds.
    ''' </summary>
    Private Sub TrainingFiles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If m_iGRecallBPNFlag = 1 Then cmdBrowseOut.Enabled = False
        If m_iGRecallBSBFlag = 1 Then cmdBrowseOut.Enabled = False
        If m_iGRecallCPNFlag = 1 Then cmdBrowseOut.Enabled = False
        If m_iGRecallDAFlag = 1 Then cmdBrowseOut.Enabled = False
        If m_iGRecallFAMFlag = 1 Then cmdBrowseOut.Enabled = False
        If m_iGRecallBMFlag = 1 Then cmdBrowseOut.Enabled = False
    End Sub
End Class
