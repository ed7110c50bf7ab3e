Public Class EncodeCPN
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Dim iReturn As Integer
        iReturn = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Cancel")
        Select Case iReturn
            Case MsgBoxResult.Yes
                ' Ends the whole application, including wizard forms that were only hidden.
                Application.Exit()
        End Select

    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        '
        'Go back to ChooseNetwork... if accelerated training or not selected.

        Dim fChooseNetwork As ChooseNetwork

        fChooseNetwork = New ChooseNetwork
        ' Hidden rather than closed, so this instance stays in memory.
        Me.Hide()
        fChooseNetwork.Show()

    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        '
        'This procedure advances to either TrainNetwork or
        'EncodingDataEntry or Training Files, depending on
        'whether the user selected accelerated training
        'or training after gathering or reading in more
        'data.

        'Declare form variables
        Dim fEncodeTrain As EncodeWindow
        Dim fEncodeData As EncodeDataEntry
        Dim fTrainingFile As TrainingFiles

        'Instantiate form variables
        fEncodeTrain = New EncodeWindow
        fEncodeData = New EncodeDataEntry
        fTrainingFile = New TrainingFiles

        'Assign 
        If Not EntriesAreNumbers(InputSize, HiddenSize, OutputSize, Beta, Gamma, NumberTimeSteps) Then Exit Sub
        m_iGInputVectorSize = CInt(InputSize.Text)
        m_iGHiddenLayerSize = CInt(HiddenSize.Text)
        m_iGOutputVectorSize = CInt(OutputSize.Text)
        dGBeta = CDbl(Beta.Text)
        dGGamma = CDbl(Gamma.Text)
        m_iGNumTimeSteps = CInt(NumberTimeSteps.Text)

        If iGChangeParameters Then
            'show fEncodeTrain here
            Me.Hide()
            fEncodeTrain.Show()
        Else
            'Find out whether to show "EncodeDataEntry"
            'or "TrainingFiles".  

            'If "Data Entry" is chosen Then
            If m_iGInputFlag = 1 Then
                'Bring up EncodeDataEntry
                fEncodeData.Show()
                Me.Hide()
            End If

            'If "File Input" is chosen Then
            If m_iGInputFlag = 2 Then
                'Bring up TrainingFiles
                fTrainingFile.Show()
                Me.Hide()
            End If

        End If

    End Sub

End Class
