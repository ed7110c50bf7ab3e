' Reads the network's layer sizes, scales, learning constants, error threshold and iteration limit
' from text boxes into shared globals, then moves the wizard on. Next stores the values, shows a
' modal threshold dialog, and opens a follow-on form chosen by global flags. Back reopens the
' network chooser, and Cancel asks before ending the application.
Option Strict Off
Option Explicit On
Public Class EncodeBPN
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        Dim ChooseNetworkForm As New ChooseNetwork

        ' The form is hidden rather than closed, so it stays in memory.
        Me.Hide()
        ChooseNetworkForm.Show()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResponse As Integer

        iResponse = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Cancel")
        If iResponse = MsgBoxResult.Yes Then
            ' Ends the whole application, not just this form.
            Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim ThresholdForm As New ChooseThreshold
        Dim EncodeWindowForm As New EncodeWindow
        Dim DataEntryForm As New EncodeDataEntry
        Dim TrainingFilesForm As New TrainingFiles

        ' Blank or non-numeric text is reported before any global is set; CInt rounds halves to
        ' even, so "2.5" becomes 2.
        If Not EntriesAreNumbers(InputSize, HiddenSize, OutputSize, InputScale, OutputScale, Alpha, Beta, ErrorThreshold, MaxIterations) Then Exit Sub
        m_iGInputVectorSize = CInt(InputSize.Text)
        m_iGHiddenLayerSize = CInt(HiddenSize.Text)
        m_iGOutputVectorSize = CInt(OutputSize.Text)
        dGInputScale = CDbl(InputScale.Text)
        dGOutputScale = CDbl(OutputScale.Text)
        dGAlpha = CDbl(Alpha.Text)
        dGBeta = CDbl(Beta.Text)
        dGErrorThreshold = CDbl(ErrorThreshold.Text)
        iGMaxIterations = CInt(MaxIterations.Text)
        ' The dialog is modal, so the flags tested below are read only after it closes.
        ThresholdForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        ThresholdForm.Dispose()
        If iGChangeParameters Then
            Me.Hide()
            EncodeWindowForm.Show()
        Else
            ' A flag value other than 1 or 2 opens nothing and leaves this form visible.
            If m_iGInputFlag = 1 Then
                DataEntryForm.Show()
                Me.Hide()
            End If
            If m_iGInputFlag = 2 Then
                TrainingFilesForm.Show()
                Me.Hide()
            End If
        End If

    End Sub


End Class
