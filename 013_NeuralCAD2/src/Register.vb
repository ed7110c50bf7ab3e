''' <summary>
''' Shown by the data entry screens once the training vectors are written: tells how many were
''' recorded and in which files. OK closes it.
''' </summary>
Public Class Register

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblRecorded.Text = m_iGNumInputVectors & " vectors recorded." & vbCrLf & "Input vectors: " & m_sGInputVectorFile
        ' BSB and DA train on input vectors alone, so only the other types wrote an output file.
        If m_iEncodeBSBFlag = 0 And m_iEncodeDAFlag = 0 Then
            lblRecorded.Text = lblRecorded.Text & vbCrLf & "Output vectors: " & m_sGOutputVectorFile
        End If
    End Sub

End Class
