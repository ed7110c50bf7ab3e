''' <summary>
''' Collects the network sizes and training parameters for encoding, and routes the user to the next
''' form. Next checks the six entries, stores them in shared variables and shows the ChooseThreshold
''' dialog modally. It then picks EncodeWindow, EncodeDataEntry or TrainingFiles from the shared
''' flags.
''' </summary>
Public Class EncodeBM

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        'Go Back to the choose neural network Form
        Dim ChooseNN As New ChooseNetwork
        ' A new ChooseNetwork instance is created on each click, and this form is hidden rather
        ' than closed.
        Me.Hide()
        ChooseNN.Show()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Cancel the program
        Dim iResponse As Integer = MsgBox("Are you sure you wish to exit?", vbYesNo + vbExclamation, "Cancel")
        ' Only a Yes answer exits; No leaves this form open and unchanged.
        If iResponse = vbYes Then
            Application.Exit()
        End If
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        'Move on to the Choose Threshold Form
        Dim ThresholdForm As New ChooseThreshold
        Dim EncodeDataEntryForm As EncodeDataEntry
        Dim EncodeWindowForm As New EncodeWindow
        EncodeDataEntryForm = New EncodeDataEntry
        Dim LoadTFForm As New TrainingFiles
        ' If any entry fails the check, nothing is stored and no other form is shown.
        If Not EntriesAreNumbers(InputSize, HiddenSize, OutputSize, Alpha, ErrorThreshold, MaxIterations) Then Exit Sub
        ' Each text value is implicitly converted into its shared variable.
        m_iGInputVectorSize = InputSize.Text
        m_iGHiddenLayerSize = HiddenSize.Text
        m_iGOutputVectorSize = OutputSize.Text
        dGAlpha = Alpha.Text
        dGErrorThreshold = ErrorThreshold.Text
        iGMaxIterations = MaxIterations.Text
        ' ShowDialog blocks until ChooseThreshold closes, so iGChangeParameters is read only after
        ' the dialog returns.
        ThresholdForm.ShowDialog()
        ThresholdForm.Dispose()
        If iGChangeParameters Then
            Me.Hide()
            EncodeWindowForm.Show()
        Else
            ' With iGChangeParameters false, a flag value other than 1 or 2 shows no form and
            ' leaves this one visible.
            If m_iGInputFlag = 1 Then
                EncodeDataEntryForm.Show()
                Me.Hide()
            End If
            If m_iGInputFlag = 2 Then
                LoadTFForm.Show()
                Me.Hide()
            End If
        End If
    End Sub
End Class
