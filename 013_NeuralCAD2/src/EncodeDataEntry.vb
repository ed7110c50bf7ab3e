' Collects training vectors through two grids, one for inputs and one for outputs, where each row
' holds one vector and the first column numbers it. Load sizes the grids from the shared vector
' sizes and sets the two data file names. Add Vector grows both grids together. Next writes every
' row to those files, then shows a dialog and the encode window. VectorCount is the row count that
' keeps both grids and the files in step, and Back returns to whichever encode form is flagged.
Option Strict Off
Option Explicit On
Public Class EncodeDataEntry
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Number of data rows in each grid; vector n sits in grid row n+1 because row 1 holds the
    ''' headers.
    ''' </summary>
    Public VectorCount As Integer
    Private Sub cmdAddVector_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddVector.Click

        VectorCount = VectorCount + 1

        ' Both grids grow together so that input vector n and output vector n stay on the same
        ' row.
        InputGrid.Rows = InputGrid.Rows + 1
        OutputGrid.Rows = OutputGrid.Rows + 1

        InputGrid.Col = 1
        OutputGrid.Col = 1

        InputGrid.Row = VectorCount + 1
        OutputGrid.Row = VectorCount + 1

        InputGrid.CtlText = CStr(VectorCount)
        OutputGrid.CtlText = CStr(VectorCount)

    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click

        Dim objBPN As New EncodeBPN
        Dim objCPN As New EncodeCPN
        Dim objBSB As New EncodeBSB
        Dim objDA As New EncodeDA
        Dim objFAM As New EncodeFAM
        Dim objBM As New EncodeBM

        ' Each flag set to 1 shows its form, so more than one form can appear, and none appears if
        ' no flag is 1.
        If m_iEncodeBPNFlag = 1 Then
            objBPN.Show()
        End If

        If m_iEncodeCPNFlag = 1 Then
            objCPN.Show()
        End If

        If m_iEncodeBSBFlag = 1 Then
            objBSB.Show()
        End If

        If m_iEncodeDAFlag = 1 Then
            objDA.Show()
        End If

        If m_iEncodeFAMFlag = 1 Then
            objFAM.Show()
        End If

        If m_iEncodeBMFlag = 1 Then
            objBM.Show()
        End If

        Me.Hide()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim response As Integer
        ' On Yes, End stops the whole application, not just this form.
        response = MsgBox("Are you sure you wish to exit?", vbYesNo + vbExclamation, "Cancel")
        If response = vbYes Then
            End
        End If

    End Sub

   
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim objResult As New Register
        Dim objEncodeW As New EncodeWindow

        FileOpen(1, m_sGInputVectorFile, OpenMode.Output)
        FileOpen(2, m_sGOutputVectorFile, OpenMode.Output)
        m_iGNumInputVectors = VectorCount

        Dim iRow, iCol As Integer
        ' Only the input file starts with the vector count; with an input size of 3 and two
        ' vectors, file 1 gets 2 followed by six values.
        Write(1, VectorCount)
        For iRow = 1 To VectorCount
            For iCol = 2 To InputGrid.Cols
                InputGrid.Row = iRow + 1
                InputGrid.Col = iCol
                ' Val turns a blank or non-numeric cell into 0.
                Write(1, Val(InputGrid.CtlText))
            Next
        Next

        For iRow = 1 To VectorCount
            For iCol = 2 To OutputGrid.Cols
                OutputGrid.Row = iRow + 1
                OutputGrid.Col = iCol
                Write(2, Val(OutputGrid.CtlText))
            Next
        Next


        FileClose(1)
        FileClose(2)
        Me.Hide()
        ' ShowDialog blocks, so the encode window opens only after the dialog closes.
        objResult.ShowDialog()
        objEncodeW.Show()


    End Sub

    Private Sub EncodeDataEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
        Dim iCol As Integer


        InputGrid.set_ColAllowEdit(1, False)
        OutputGrid.set_ColAllowEdit(1, False)

        ' The one extra column holds the read-only vector number.
        InputGrid.Cols = m_iGInputVectorSize + 1
        OutputGrid.Cols = m_iGOutputVectorSize + 1


        InputGrid.Rows = 2
        OutputGrid.Rows = 2
        VectorCount = 1

        InputGrid.Col = 1
        InputGrid.Row = 1
        InputGrid.CtlText = "Number"

        For iCol = 2 To m_iGInputVectorSize + 1
            InputGrid.Col = iCol
            InputGrid.CtlText = "Vector(" & iCol - 1 & ")"
        Next

        OutputGrid.Col = 1
        OutputGrid.Row = 1
        OutputGrid.CtlText = "Number"

        For iCol = 2 To m_iGOutputVectorSize + 1
            OutputGrid.Col = iCol
            OutputGrid.CtlText = "Vector(" & iCol - 1 & ")"
        Next


        InputGrid.Col = 1
        InputGrid.Row = 2
        InputGrid.CtlText = CStr(VectorCount)

        OutputGrid.Col = 1
        OutputGrid.Row = 2
        OutputGrid.CtlText = CStr(VectorCount)


        ' Next writes to these names, so it relies on Load having run first.
        m_sGInputVectorFile = "input.txt"
        m_sGOutputVectorFile = "output.txt"
    End Sub


End Class
