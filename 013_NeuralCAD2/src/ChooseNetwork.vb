''' <summary>
''' Lets the user pick an operation (encode or recall), a network kind and an input mode, then hands
''' control to the matching next screen. Choices reach later screens only through flag variables
''' declared outside this class, not through the forms themselves. On load the BM choice is hidden
''' and InitializeGlobals is called, so flags start from that routine's values before Next sets any.
''' Next validates, hides this form, sets the input-mode flag and one operation flag per checked
''' network, and shows a form. Cancel asks for confirmation before ending the whole application.
''' </summary>
Public Class ChooseNetwork

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '********************************************************  
    'Name:Module: ChooseNetwork.vb
    'Description: Front end to set global data variables
    '             and select a network and operation
    'See text for more details
    '********************************************************
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Every candidate form is built on each click, even before validation; only those whose
        ' branch matches are shown.
        Dim EncodeBPNForm As New EncodeBPN
        Dim EncodeCPNForm As New EncodeCPN
        Dim EncodeBSBForm As New EncodeBSB
        Dim EncodeDAForm As New EncodeDA
        Dim EncodeFAMForm As New EncodeFAM
        Dim EncodeBMForm As New EncodeBM
        Dim RecallDataEntryForm As New RecallDataEntry
        ' Without an operation and a network type no screen would open, so the user is told and
        ' this one stays.
        If Not (ChoiceEncode.Checked Or ChoiceRecall.Checked) Or Not (ChoiceBPN.Checked Or ChoiceCPN.Checked Or ChoiceDA.Checked Or ChoiceBSB.Checked Or ChoiceFAM.Checked Or ChoiceBM.Checked) Then
            MsgBox("Please choose a network type and an operation!")
            Exit Sub
        End If
        Me.Hide()

        ' 1 means manual entry and 2 file entry; with neither checked the flag keeps its earlier
        ' value, and with both checked the later test leaves 2.
        If ManualEntry.Checked Then
            m_iGInputFlag = 1
        End If

        If FileEntry.Checked Then
            m_iGInputFlag = 2
        End If

        ' Radio buttons in one group box are exclusive, so exactly one network branch runs.
        If ChoiceEncode.Checked Then

            If ChoiceBPN.Checked Then
                m_iEncodeBPNFlag = 1
                EncodeBPNForm.Show()
            End If

            If ChoiceCPN.Checked Then
                m_iEncodeCPNFlag = 1
                EncodeCPNForm.Show()
            End If

            If ChoiceDA.Checked Then
                m_iEncodeDAFlag = 1
                EncodeDAForm.Show()
            End If

            If ChoiceBSB.Checked Then
                m_iEncodeBSBFlag = 1
                EncodeBSBForm.Show()
            End If

            If ChoiceFAM.Checked Then
                m_iEncodeFAMFlag = 1
                EncodeFAMForm.Show()
            End If

            If ChoiceBM.Checked Then
                m_iEncodeBMFlag = 1
                EncodeBMForm.Show()
            End If
        End If


        ' Each recall branch differs only in the flag it sets, since all of them open the same
        ' RecallDataEntry form.
        If ChoiceRecall.Checked Then
            If ChoiceBPN.Checked Then
                m_iGRecallBPNFlag = 1
                RecallDataEntryForm.Show()
            End If

            If ChoiceCPN.Checked Then
                m_iGRecallCPNFlag = 1
                RecallDataEntryForm.Show()
            End If

            If ChoiceDA.Checked Then
                m_iGRecallDAFlag = 1
                RecallDataEntryForm.Show()
            End If

            If ChoiceBSB.Checked Then
                m_iGRecallBSBFlag = 1
                RecallDataEntryForm.Show()
            End If

            If ChoiceFAM.Checked Then
                m_iGRecallFAMFlag = 1
                RecallDataEntryForm.Show()
            End If

            If ChoiceBM.Checked Then
                m_iGRecallBMFlag = 1
                RecallDataEntryForm.Show()
            End If
        End If

    End Sub


    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim iResponse As Integer
        ' Any answer other than Yes leaves this form open with its choices intact.
        iResponse = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Cancel")
        If iResponse = MsgBoxResult.Yes Then
            Application.Exit()
        End If
    End Sub

    Private Sub ChooseNetwork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' BM is hidden before the form is seen, so the user cannot check it from the screen,
        ' though its branches remain.
        ChoiceBM.Visible = False
        Call InitializeGlobals()
    End Sub

End Class
