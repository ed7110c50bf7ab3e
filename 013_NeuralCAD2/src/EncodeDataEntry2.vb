Option Strict Off
Option Explicit On
Public Class EncodeDataEntry2
    Inherits System.Windows.Forms.Form

    Public VectorCount As Integer
Private Sub cmdAddVector_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddVector.Click
        VectorCount = VectorCount + 1
        InputGrid.Rows = InputGrid.Rows + 1
        InputGrid.Col = 1
        ' Row 1 holds headers, so vector n sits in grid row n+1; vector 3 goes in row 4.
        InputGrid.Row = VectorCount + 1
        InputGrid.CtlText = CStr(VectorCount)
    End Sub

    Private Sub EncodeDataEntry2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        m_sGInputVectorFile = "input.txt"
        ' Column 1 holds vector numbers, so it stays read-only.
        InputGrid.set_ColAllowEdit(1, False)
        ' One number column plus one per input element; size 3 gives 4 columns.
        InputGrid.Cols = m_iGInputVectorSize + 1
        InputGrid.Rows = 2
        VectorCount = 1
        InputGrid.Col = 1
        InputGrid.Row = 1
        InputGrid.CtlText = "Number"
        For i = 2 To m_iGInputVectorSize + 1
            InputGrid.Col = i
            InputGrid.CtlText = "Vector(" & CStr(i - 1) & ")"
        Next i

        InputGrid.Col = 1
        InputGrid.Row = 2
        InputGrid.CtlText = CStr(VectorCount)

    End Sub

Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Dim iResponse As Integer
        ' End stops the whole program at once.
        iResponse = MsgBox("Are you sure you wish to exit?", vbYesNo + vbExclamation, "Cancel")
        If iResponse = vbYes Then
            End
        End If
    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        Dim Form22 As New EncodeBPN
        Dim Form23 As New EncodeCPN
        Dim Form24 As New EncodeBSB
        Dim Form25 As New EncodeDA

        If (m_iEncodeBPNFlag = 1) Then
            Form22.Show()
        End If

        If (m_iEncodeCPNFlag = 1) Then
            Form23.Show()
        End If

        If (m_iEncodeBSBFlag = 1) Then
            Form24.Show()
        End If

        If (m_iEncodeDAFlag = 1) Then
            Form25.Show()
        End If

        If (m_iEncodeFAMFlag = 1) Then
        End If

        Me.Hide()


    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        Dim Form3 As New Register
        Dim Form8 As New EncodeWindow
        Dim Count1, Inputcount As Integer

        ' File gets the vector count, then each vector's values row by row; Val writes 0 for blank
        ' or non-numeric cells.
        FileOpen(1, m_sGInputVectorFile, OpenMode.Output)
        m_iGNumInputVectors = VectorCount
        Write(1, VectorCount)
        For Inputcount = 1 To VectorCount
            For Count1 = 2 To InputGrid.Cols
                InputGrid.Row = Inputcount + 1
                InputGrid.Col = Count1
                Write(1, Val(InputGrid.CtlText))
            Next Count1
        Next Inputcount
        FileClose(1)

        Me.Hide()
        ' Register is modal, so EncodeWindow opens only after it closes.
        Form3.ShowDialog()
        Form8.Show()
    End Sub
End Class
