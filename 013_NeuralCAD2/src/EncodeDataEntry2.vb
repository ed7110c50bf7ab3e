' A data-entry form collects input vectors in a grid and saves them to a file. Load builds a
' header row and the first vector row, Add Vector appends numbered rows, and Next writes the
' vector count followed by every cell value, then opens the next forms. Back reopens each encoding
' form whose global flag is 1.
Option Strict Off
Option Explicit On
Public Class EncodeDataEntry2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts data rows; the grid row for vector n is n + 1 because row 1 holds headers.
    ''' </summary>
    Public VectorCount As Integer
Private Sub cmdAddVector_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddVector.Click
        VectorCount = VectorCount + 1
        InputGrid.Rows = InputGrid.Rows + 1
        InputGrid.Col = 1
        ' For example, when VectorCount reaches 3, the number goes into grid row 4.
        InputGrid.Row = VectorCount + 1
        InputGrid.CtlText = CStr(VectorCount)
    End Sub

    Private Sub EncodeDataEntry2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        m_sGInputVectorFile = "input.txt"
        ' Column 1 only holds row numbers, so it is not editable.
        InputGrid.set_ColAllowEdit(1, False)
        ' One extra column holds the row number; a vector size of 3 gives 4 columns.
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
        Dim frmBPN As New EncodeBPN
        Dim frmCPN As New EncodeCPN
        Dim frmBSB As New EncodeBSB
        Dim frmDA As New EncodeDA

        If (m_iEncodeBPNFlag = 1) Then
            frmBPN.Show()
        End If

        If (m_iEncodeCPNFlag = 1) Then
            frmCPN.Show()
        End If

        If (m_iEncodeBSBFlag = 1) Then
            frmBSB.Show()
        End If

        If (m_iEncodeDAFlag = 1) Then
            frmDA.Show()
        End If

        If (m_iEncodeFAMFlag = 1) Then
        End If

        Me.Hide()


    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        Dim frmRegister As New Register
        Dim frmEncodeWindow As New EncodeWindow
        Dim iCol, iRow As Integer

        ' Output mode creates the file or overwrites an existing one.
        FileOpen(1, m_sGInputVectorFile, OpenMode.Output)
        m_iGNumInputVectors = VectorCount
        ' The count comes first so a reader knows how many vectors follow.
        Write(1, VectorCount)
        For iRow = 1 To VectorCount
            For iCol = 2 To InputGrid.Cols
                InputGrid.Row = iRow + 1
                InputGrid.Col = iCol
                ' Val turns blank or non-numeric text into 0, so empty cells are saved as zeros.
                Write(1, Val(InputGrid.CtlText))
            Next iCol
        Next iRow
        FileClose(1)

        Me.Hide()
        ' ShowDialog blocks until Register closes, so EncodeWindow appears only afterwards.
        frmRegister.ShowDialog()
        frmEncodeWindow.Show()
    End Sub
End Class
