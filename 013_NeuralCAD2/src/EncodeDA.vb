' Runs one wizard step. Cancel asks for confirmation before ending the application, and Back hides
' this form and opens a new ChooseNetwork form. Next checks the input size and stores it in the
' shared m_iGInputVectorSize field. It then uses the shared iGChangeParameters and m_iGInputFlag
' values to pick which form comes next.
Option Strict Off
Option Explicit On
Partial Public Class EncodeDA
    Inherits System.Windows.Forms.Form


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iAnswer As Integer

        iAnswer = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "Cancel")

        If iAnswer = MsgBoxResult.Yes Then
            Application.Exit()
        End If


    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click

        Dim ChooseNework As New ChooseNetwork

        Me.Hide()

        ChooseNework.Show()

    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' All three candidate forms are created on every click, but at most one is shown.
        Dim frmEncodeWindow As New EncodeWindow
        Dim frmDataEntry2 As New EncodeDataEntry2
        Dim frmEncodeTraining As New TrainingFiles


        ' If EntriesAreNumbers rejects InputSize, nothing is stored and this form stays visible.
        If Not EntriesAreNumbers(InputSize) Then Exit Sub
        m_iGInputVectorSize = InputSize.Text


        If iGChangeParameters Then

            Me.Hide()
            frmEncodeWindow.Show()

        Else
            ' A flag other than 1 or 2 leaves this form showing and opens nothing.
            If m_iGInputFlag = 1 Then

                'Show "Data Entry"
                frmDataEntry2.Show()
                Me.Hide()

            End If

            If m_iGInputFlag = 2 Then

                'Show "Training File"

                frmEncodeTraining.Show()
                Me.Hide()

            End If

        End If

    End Sub

End Class
