''' <summary>
''' Runs a trained network in recall mode on vectors typed into a grid or read from a file. A
''' network file chosen through the browse buttons is read by InitGrids, which checks its type tag,
''' reads its sizes and weights into module-level arrays, and sizes both grids. cmdEnterData_Click
''' then reads each input vector, computes the output for whichever network flag is set, and shows
''' it in row 1 of the output grid. When recording is checked, it also writes inputs to file 3 and
''' outputs to file 4. The flags, m_iGInputFlag and the file names are module-level state shared
''' with other forms, and InitGrids must have loaded a network before a recall gives meaningful
''' results.
''' </summary>
Public Class RecallDataEntry
    Inherits System.Windows.Forms.Form

    Private bRecordDataFlag As Boolean
    ''' <summary>
    ''' Record file names, copied from the text boxes on each click that has recording checked.
    ''' </summary>
    Private sInputDataFile As String
    Private sOutputDataFile As String

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Dim MsgBoxAnswer As Integer
        ' This procedure will quit the application when the 'Exit' command button is pressed.
        MsgBoxAnswer = MsgBox("Are you sure you wish to exit?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "Exit")
        If (MsgBoxAnswer = MsgBoxResult.Yes) Then
            Me.Hide()
            Application.Exit()
        End If

    End Sub
    ''' <summary>
    ''' One click handles one vector from the grid when m_iGInputFlag is 1. When it is 2, it handles
    ''' every vector in the input file by jumping back to nextvector until the count runs out. Only
    ''' the blocks whose network flag is 1 run, using the sizes and weights InitGrids loaded.
    ''' </summary>
    Private Sub cmdEnterData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEnterData.Click
        Dim i, j, iNumVectors As Integer
        Dim bForward As Boolean = True

        ' A click whose read failed left its files open; they are closed so that this one can open them.
        FileClose(2, 3, 4)
        If m_iGInputFlag = 2 Then
            ' In file mode the first value read is the number of vectors, and each later value is
            ' one component, read in order.
            FileOpen(2, m_sGInputVectorFile, OpenMode.Input)
            Input(2, iNumVectors)
        End If

        If cmdCheckRecord.Checked = True Then
            sInputDataFile = InputFile.Text
            sOutputDataFile = OutputFile.Text
            ' Output mode truncates the record files, so each click replaces what an earlier click
            ' recorded.
            FileOpen(3, sInputDataFile, OpenMode.Output)
            FileOpen(4, sOutputDataFile, OpenMode.Output)
        End If

' Each pass reads exactly as many components as the loaded network takes, so the vectors in the
' file must match the network's size.
nextvector:
        If m_iGRecallBPNFlag = 1 Then
            ' Sized to the input count with index 0 unused, because every loop here starts at 1.
            Dim BPNinput(m_iGRecall_n) As Double

            For i = 1 To m_iGRecall_n
                'input BPN input vector
                If m_iGInputFlag = 2 Then
                    ' Running out of data part way through a vector jumps to done, so nothing is
                    ' computed or recorded as output for the partial vector.
                    If EOF(2) Then GoTo done
                    Input(2, BPNinput(i))
                End If

                If m_iGInputFlag = 1 Then
                    InputDataGrid.Row = 1
                    InputDataGrid.Col = i
                    ' The cell text is converted to Double implicitly, so a blank or non-numeric
                    ' cell raises an error.
                    BPNinput(i) = InputDataGrid.CtlText
                End If

                If cmdCheckRecord.Checked = True Then
                    Write(3, BPNinput(i))
                End If
            Next i

            Dim k, n As Integer
            Dim weight_sum, y As Double

            'copy BPN input value
            For n = 1 To m_iGRecall_n
                m_dGRecall_input(n) = BPNinput(n)
            Next n

            'scale input
            For i = 1 To m_iGRecall_n
                ' Inputs are divided by the scale read from the network file, so with an input
                ' scale of 10 an input of 7 becomes 0.7.
                m_dGRecall_a(i) = m_dGRecall_input(i) / m_dGRecall_inscale
            Next i

            'hidden layer
            For i = 1 To m_iGRecall_p
                weight_sum = 0
                For k = 1 To m_iGRecall_n
                    ' Hidden unit i takes the dot product of the scaled input with column i of the
                    ' input-to-hidden weights.
                    weight_sum = weight_sum + m_dGRecall_a(k) * m_dGRecall_v(k, i)
                Next k
                y = weight_sum + m_dGRecall_theta(i)
                ' A logistic sigmoid maps y into the range 0 to 1, so y = 0 gives 0.5.
                m_dGRecall_b(i) = 1 / (1 + Math.Exp(-y))
            Next i

            'output layer
            For n = 1 To m_iGRecall_q
                weight_sum = 0
                For i = 1 To m_iGRecall_p
                    weight_sum = weight_sum + m_dGRecall_b(i) * m_dGRecall_w(i, n)
                Next i
                y = weight_sum + m_dGRecall_gamma(n)
                ' The output layer repeats the same sigmoid step on the hidden values, with the
                ' gamma array as its bias.
                m_dGRecall_c(n) = 1 / (1 + Math.Exp(-y))
            Next n

            'scale output
            For i = 1 To m_iGRecall_q
                ' Multiplying by the output scale undoes the scaling, so 0.5 with an output scale
                ' of 10 gives 5.
                m_dGRecall_output(i) = m_dGRecall_c(i) * m_dGRecall_outscale
            Next i

            For i = 1 To m_iGRecall_q
                OutputDataGrid.Row = 1
                OutputDataGrid.Col = i
                ' Shows up to six decimal places.
                OutputDataGrid.CtlText = Format(m_dGRecall_output(i), "#.######")

                If cmdCheckRecord.Checked = True Then
                    Write(4, m_dGRecall_output(i))
                End If

            Next i
        End If

        If m_iGRecallBSBFlag = 1 Then
            Dim BSBinput(m_iGRecall_n) As Double

            ' Threshold, beta and gamma are converted implicitly from the text boxes on every
            ' pass, so they must hold numbers.
            m_dGRecall_error = ErrorThreshold.Text
            m_dGRecall_beta = Beta.Text
            m_dGGamma = Gamma.Text

            'input BSB input vector
            For i = 1 To m_iGRecall_n
                If m_iGInputFlag = 2 Then
                    If EOF(2) Then GoTo done
                    Input(2, BSBinput(i))
                End If
                If m_iGInputFlag = 1 Then
                    InputDataGrid.Row = 1
                    InputDataGrid.Col = i
                    BSBinput(i) = InputDataGrid.CtlText
                End If
                If cmdCheckRecord.Checked = True Then
                    Write(3, BSBinput(i))
                End If

                ' The state vector starts as the input itself.
                m_dGRecall_a(i) = BSBinput(i)
            Next i

            Dim weight_sum, x_old, x_new As Double

            For i = 1 To m_iGRecall_n
                ' The state before the update is kept for the change test that follows.
                m_dGRecall_aold(i) = m_dGRecall_a(i)
            Next i

            ' The state is updated in place, so the sum for a later component already uses the new
            ' values of earlier components from this same step.
            For i = 1 To m_iGRecall_n
                weight_sum = 0
                For j = 1 To m_iGRecall_n
                    weight_sum = weight_sum + m_dGRecall_w(i, j) * m_dGRecall_a(j)
                Next j
                ' The new value is clipped to the range from minus gamma to gamma. With gamma 1,
                ' an x_new of 1.3 gives 1, 0.4 stays 0.4, and -2 gives -1.
                x_new = m_dGRecall_a(i) + m_dGRecall_beta * weight_sum
                If (x_new >= m_dGGamma) Then
                    m_dGRecall_a(i) = m_dGGamma
                End If
                If (Math.Abs(x_new) < m_dGGamma) Then
                    m_dGRecall_a(i) = x_new
                End If
                If (x_new <= -m_dGGamma) Then
                    m_dGRecall_a(i) = -m_dGGamma
                End If
            Next i

            For i = 1 To m_iGRecall_n
                ' Relative change of each component: an old value of 0.5 and a new value of 0.4
                ' give 0.25. Any component above the threshold sets m_iGRecall_dvalue1 to 1, which
                ' this method does not clear.
                x_old = Math.Abs(((m_dGRecall_aold(i) - m_dGRecall_a(i)) / m_dGRecall_a(i)))
                If (x_old > m_dGRecall_error) Then
                    m_iGRecall_dvalue1 = 1
                End If
            Next i

            For i = 1 To m_iGRecall_n
                OutputDataGrid.Row = 1
                OutputDataGrid.Col = i
                ' Str puts a leading space before non-negative numbers.
                OutputDataGrid.CtlText = Str(m_dGRecall_a(i))
                If cmdCheckRecord.Checked = True Then
                    Write(4, m_dGRecall_a(i))
                End If
            Next i
        End If

        If m_iGRecallCPNFlag = 1 Then
            Dim CPNinput(m_iGRecall_n) As Double
            Dim k, n As Integer
            Dim max_weight, weight_sum As Double
            Dim jstar As Integer

            For i = 1 To m_iGRecall_n
                If m_iGInputFlag = 2 Then
                    If EOF(2) Then GoTo done
                    Input(2, CPNinput(i))
                End If
                If m_iGInputFlag = 1 Then
                    InputDataGrid.Row = 1
                    InputDataGrid.Col = i
                    CPNinput(i) = InputDataGrid.CtlText
                End If
                If cmdCheckRecord.Checked = True Then
                    Write(3, CPNinput(i))
                End If
            Next i

            'copy CPN input value
            For i = 1 To m_iGRecall_n
                m_dGRecall_a(i) = CPNinput(i)
            Next i

            'instar
            For i = 1 To m_iGRecall_p
                weight_sum = 0
                For k = 1 To m_iGRecall_n
                    weight_sum = weight_sum + m_dGRecall_v(k, i) * m_dGRecall_a(k)
                Next k
                ' Instar step: hidden unit i gets the dot product of the input with column i of
                ' the input-to-hidden weights, with no activation function.
                m_dGRecall_b(i) = weight_sum
            Next i

            'Kohonen
            ' The first unit wins until a larger sum is found, so a winner is chosen even when no sum
            ' is positive.
            max_weight = 0
            For i = 1 To m_iGRecall_p
                ' Strict greater-than keeps the earlier index on ties, so sums of 0.2, 0.7 and 0.7
                ' give jstar = 2.
                If (m_dGRecall_b(i) > max_weight Or i = 1) Then
                    max_weight = m_dGRecall_b(i)
                    jstar = i
                End If
            Next i

            'outstar
            For i = 1 To m_iGRecall_p
                ' Winner-take-all: every hidden unit is cleared, then only the winner is set to 1.
                m_dGRecall_b(i) = 0
            Next i
            m_dGRecall_b(jstar) = 1

            For n = 1 To m_iGRecall_q
                ' Because the winner's value is 1, the output is simply row jstar of the
                ' hidden-to-output weights.
                m_dGRecall_c(n) = m_dGRecall_w(jstar, n) * m_dGRecall_b(jstar)
            Next n

            'output array
            For i = 1 To m_iGRecall_q
                OutputDataGrid.Row = 1
                OutputDataGrid.Col = i
                OutputDataGrid.CtlText = Str(m_dGRecall_c(i))
                If cmdCheckRecord.Checked = True Then
                    Write(4, m_dGRecall_c(i))
                End If
            Next i
        End If

        If m_iGRecallDAFlag = 1 Then
            ' Inputs, weights and sums are Integers, so grid or file values are converted to whole
            ' numbers when read.
            Dim DAinput(m_iGRecall_n) As Integer
            Dim k, weight_sum As Integer

            For i = 1 To m_iGRecall_n
                If m_iGInputFlag = 2 Then
                    If EOF(2) Then GoTo done
                    Input(2, DAinput(i))
                End If
                If m_iGInputFlag = 1 Then
                    InputDataGrid.Row = 1
                    InputDataGrid.Col = i
                    DAinput(i) = InputDataGrid.CtlText
                End If
                If cmdCheckRecord.Checked = True Then
                    Write(3, DAinput(i))
                End If
            Next i

            For i = 1 To m_iGRecall_n
                m_iGRecall_input(i) = DAinput(i)
            Next i

            'copy the input to the output vector
            For i = 1 To m_iGRecall_n
                ' The output vector starts as the input and is updated in place, so each neuron's
                ' sum uses the already-thresholded values of earlier neurons.
                m_iGRecall_output(i) = m_iGRecall_input(i)
            Next i

            For k = 1 To m_iGRecall_n
                weight_sum = 0
                For i = 1 To m_iGRecall_n
                    ' Neuron k sums the current outputs weighted by column k of the weight matrix.
                    weight_sum = weight_sum + m_iGRecall_output(i) * m_iGRecall_weights(i, k)
                Next i

                'threshold output neuron
                If weight_sum > 0 Then
                    ' Sign threshold: a sum of 3 gives 1, a sum of 0 gives 0 and a sum of -2 gives
                    ' -1.
                    m_iGRecall_output(k) = 1
                ElseIf weight_sum = 0 Then
                    m_iGRecall_output(k) = 0
                Else
                    m_iGRecall_output(k) = -1
                End If
            Next k

            For i = 1 To m_iGRecall_n
                OutputDataGrid.Row = 1
                OutputDataGrid.Col = i
                OutputDataGrid.CtlText = Str(m_iGRecall_output(i))

                If cmdCheckRecord.Checked = True Then
                    Write(4, m_iGRecall_output(i))
                End If
            Next i
        End If
        If m_iGRecallFAMFlag = 1 Then
            ' The checkbox chooses the direction. Backward recall takes p inputs and gives n
            ' outputs; forward recall takes n inputs and gives p outputs.
            If FAMBackward.Checked = True Then
                bForward = False
            Else
                bForward = True
            End If

            Dim FAMinput() As Double
            Dim Vvector(,) As Double
            Dim k As Integer

            If bForward = False Then
                ' Backward mode transposes the weights into Vvector, so Vvector(i, j) = w(j, i).
                ' The output array is also resized here to the length of the output side.
                k = m_iGRecall_p

                ReDim FAMinput(m_iGRecall_p)
                ReDim m_dGRecall_b(m_iGRecall_n)
                ReDim Vvector(m_iGRecall_p, m_iGRecall_n)

                For i = 1 To m_iGRecall_p
                    For j = 1 To m_iGRecall_n
                        Vvector(i, j) = m_dGRecall_w(j, i)
                    Next j
                Next i
            Else
                ' Forward mode uses the weights as stored, with n inputs and p outputs.
                k = m_iGRecall_n

                ReDim FAMinput(m_iGRecall_n)
                ReDim m_dGRecall_b(m_iGRecall_p)
                ReDim Vvector(m_iGRecall_n, m_iGRecall_p)

                For i = 1 To m_iGRecall_n
                    For j = 1 To m_iGRecall_p
                        Vvector(i, j) = m_dGRecall_w(i, j)
                    Next j
                Next i
            End If

            ' k is the input length for the chosen direction, so this loop reads p values backward
            ' and n values forward.
            For i = 1 To k
                If m_iGInputFlag = 2 Then
                    If EOF(2) Then GoTo done
                    Input(2, FAMinput(i))
                End If
                If m_iGInputFlag = 1 Then
                    InputDataGrid.Row = 1
                    InputDataGrid.Col = i
                    FAMinput(i) = InputDataGrid.CtlText
                End If
                If cmdCheckRecord.Checked = True Then
                    Write(3, FAMinput(i))
                End If
            Next i

            Dim test_value, max_value As Double

            OutputDataGrid.Row = 1

            If (bForward = True) Then
                For j = 1 To m_iGRecall_p
                    ' Max-min composition: output j is the largest of min(input i, weight i,j)
                    ' over all i, and starting at 0 keeps it from going below 0. For example,
                    ' inputs 0.3 and 0.8 against weights 0.5 and 0.6 give minimums 0.3 and 0.6, so
                    ' the output is 0.6.
                    max_value = 0
                    For i = 1 To m_iGRecall_n
                        test_value = FAMinput(i)
                        If (Vvector(i, j) < test_value) Then
                            test_value = Vvector(i, j)
                        End If
                        If (test_value > max_value) Then
                            max_value = test_value
                        End If
                    Next i
                    m_dGRecall_b(j) = max_value
                Next j
            Else
                ' The backward pass uses the same max-min rule. Since Vvector(j, i) equals w(i,
                ' j), output i combines the p inputs with row i of the stored weights.
                For i = 1 To m_iGRecall_n
                    max_value = 0
                    For j = 1 To m_iGRecall_p
                        test_value = FAMinput(j)
                        If (Vvector(j, i) < test_value) Then
                            test_value = Vvector(j, i)
                        End If
                        If (test_value > max_value) Then
                            max_value = test_value
                        End If
                    Next j
                    m_dGRecall_b(i) = max_value
                Next i
            End If

            If (bForward = True) Then
                ' After the pass, k is reset to the output length for the chosen direction.
                k = m_iGRecall_p
            Else
                k = m_iGRecall_n
            End If
            For i = 1 To k
                OutputDataGrid.Row = 1
                OutputDataGrid.Col = i
                OutputDataGrid.CtlText = Str(m_dGRecall_b(i))
                If cmdCheckRecord.Checked = True Then
                    Write(4, m_dGRecall_b(i))
                End If

            Next i
        End If
        If m_iGRecallBMFlag = 1 Then

        End If
        ' The count is decremented after each vector. A file that starts with 3 runs three passes,
        ' leaving 2, 1 and then 0. In grid mode the count is 0 and goes to -1, so there is exactly
        ' one pass.
        iNumVectors = iNumVectors - 1
        If m_iGInputFlag = 2 And iNumVectors > 0 Then GoTo nextvector

' Reached after the last vector or when a read hits end of file. The input file is closed and the
' message shown only in file mode.
done:
        If m_iGInputFlag = 2 Then
            FileClose(2)
            MsgBox("Done!")
        End If

        If (cmdCheckRecord.Checked = True) Then
            ' The record files are closed only if the box is still checked at this point.
            FileClose(3, 4)
        End If
    End Sub
    Private Sub RecallDataEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enter stays disabled until a network or input file has been chosen. The FAM direction
        ' box and the BSB parameter fields start hidden.
        cmdEnterData.Enabled = False
        InputFilePath.Enabled = False
        cmdBrowseInputFile.Enabled = False
        bRecordDataFlag = False

        FAMBackward.Visible = False
        FAMBackward.Checked = False

        ErrorLabel.Visible = False
        ErrLbl.Visible = False
        Label5.Visible = False
        Label6.Visible = False

        ErrorThreshold.Visible = False
        Beta.Visible = False
        Gamma.Visible = False

        ' The input-file controls are enabled only in file mode, and there the Enter button reads
        ' Start.
        If m_iGInputFlag = 2 Then
            InputFilePath.Enabled = True
            cmdBrowseInputFile.Enabled = True
            cmdEnterData.Text = "Start"
        End If


    End Sub
    Private Sub cmdStartOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartOver.Click
        Dim ChooseNet As New ChooseNetwork

        ' All network flags are cleared, so no flag from this session is still set when the next
        ' network is chosen.
        m_iGRecallBPNFlag = 0
        m_iGRecallBSBFlag = 0
        m_iGRecallCPNFlag = 0
        m_iGRecallDAFlag = 0
        m_iGRecallFAMFlag = 0
        m_iGRecallBMFlag = 0

        ChooseNet.Show()
        Me.Hide()
    End Sub
    Private Sub cmdBrowseNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseNetwork.Click

        ' Cancelling the dialog leaves the path and the loaded network unchanged.
        If cdlgNetworkPath.ShowDialog() <> DialogResult.OK Then Exit Sub
        InputNetworkPath.Text = cdlgNetworkPath.FileName
        m_sGNetworkName = InputNetworkPath.Text
        cmdEnterData.Enabled = True
        ' Loading the chosen file sizes the grids and arrays before Enter can be used.
        InitGrids()

    End Sub

    Private Sub cmdBrowseInputFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowseInputFile.Click

        If cdlgInputFilePath.ShowDialog() <> DialogResult.OK Then Exit Sub
        InputFilePath.Text = cdlgInputFilePath.FileName
        m_sGInputVectorFile = InputFilePath.Text
        cmdEnterData.Enabled = True
        ' Choosing an input file also reloads the network from m_sGNetworkName.
        InitGrids()

    End Sub
    ''' <summary>
    ''' For each network flag that is set, opens the network file as file number 1, reads a type
    ''' tag, and loads the sizes and weights only if the tag matches that network. On a mismatch it
    ''' shows a message and leaves the arrays and grids as they were.
    ''' </summary>
    Function InitGrids()
        ' A load that failed part way left file 1 open; it is closed so that this one can open it.
        FileClose(1)
        If m_iGRecallBPNFlag = 1 Then
            Dim FileType As String
            Dim i, j As Integer

            FileOpen(1, m_sGNetworkName, OpenMode.Input)
            Input(1, FileType)
            If FileType = "BPN" Then
                ' BPN layout after the tag: n, p, q, input scale, output scale, then v as n by p
                ' row by row, w as p by q, theta (p values) and gamma (q values).
                Input(1, m_iGRecall_n)
                Input(1, m_iGRecall_p)
                Input(1, m_iGRecall_q)
                Input(1, m_dGRecall_inscale)
                Input(1, m_dGRecall_outscale)

                'load InputDataGrid with the dimension of the amount of input vectors
                InputDataGrid.Cols = m_iGRecall_n

                'load the OutputDataGrid with the dimension of the number of output vectors
                OutputDataGrid.Cols = m_iGRecall_q

                'resize the Input, Hidden & Output Layers
                ReDim m_dGRecall_a(m_iGRecall_n), m_dGRecall_input(m_iGRecall_n)
                ' Each array's upper bound equals its count. Index 0 is unused because every loop
                ' starts at 1.
                ReDim m_dGRecall_b(m_iGRecall_p), m_dGRecall_theta(m_iGRecall_p)
                ReDim m_dGRecall_c(m_iGRecall_q), m_dGRecall_output(m_iGRecall_q), m_dGRecall_gamma(m_iGRecall_q)
                ReDim m_dGRecall_v(m_iGRecall_n, m_iGRecall_p)
                ReDim m_dGRecall_w(m_iGRecall_p, m_iGRecall_q)

                'load network architecture file
                For i = 1 To m_iGRecall_n
                    For j = 1 To m_iGRecall_p
                        Input(1, m_dGRecall_v(i, j))
                    Next j
                Next i

                For i = 1 To m_iGRecall_p
                    For j = 1 To m_iGRecall_q
                        Input(1, m_dGRecall_w(i, j))
                    Next j
                Next i

                For i = 1 To m_iGRecall_p
                    Input(1, m_dGRecall_theta(i))
                Next i

                For i = 1 To m_iGRecall_q
                    Input(1, m_dGRecall_gamma(i))
                Next i
            Else
                MsgBox("Not correct network type!")
            End If
            FileClose(1)
        End If

        If m_iGRecallBSBFlag = 1 Then
            Dim FileType As String
            Dim i, j As Integer

            FileOpen(1, m_sGNetworkName, OpenMode.Input)
            Input(1, FileType)
            If FileType = "BSB" Then
                ' BSB layout after the tag: n, then the n by n weights row by row. Input and
                ' output grids are both n wide.
                Input(1, m_iGRecall_n)

                'load InputDataGrid with the dimension of the amount of input vectors
                InputDataGrid.Cols = m_iGRecall_n

                'load the OutputDataGrid with the dimension of the number of output vectors
                OutputDataGrid.Cols = m_iGRecall_n

                'resize the Input, Output & Weights
                ReDim m_dGRecall_a(m_iGRecall_n), m_dGRecall_aold(m_iGRecall_n)
                ReDim m_dGRecall_w(m_iGRecall_n, m_iGRecall_n)

                'load network architecture file
                For i = 1 To m_iGRecall_n
                    For j = 1 To m_iGRecall_n
                        Input(1, m_dGRecall_w(i, j))
                    Next j
                Next i

            Else
                MsgBox("Not correct network type!")
            End If

            FileClose(1)
        End If

        If m_iGRecallCPNFlag = 1 Then
            Dim FileType As String
            Dim i, j As Integer

            FileOpen(1, m_sGNetworkName, OpenMode.Input)
            Input(1, FileType)
            If FileType = "CPN" Then
                ' CPN layout after the tag: n, p, q, then v as n by p and w as p by q, each row by
                ' row.
                Input(1, m_iGRecall_n)
                Input(1, m_iGRecall_p)
                Input(1, m_iGRecall_q)

                'load InputDataGrid with the dimension of the amount of input vectors
                InputDataGrid.Cols = m_iGRecall_n

                'load the OutputDataGrid with the dimension of the number of output vectors
                OutputDataGrid.Cols = m_iGRecall_q

                'resize the Input(a), Hidden(b), & Output(c) Layers
                ReDim m_dGRecall_a(m_iGRecall_n), m_dGRecall_b(m_iGRecall_p), m_dGRecall_c(m_iGRecall_q)
                ReDim m_dGRecall_vector1(m_iGRecall_p), m_dGRecall_vector2(m_iGRecall_p)
                ReDim m_dGRecall_v(m_iGRecall_n, m_iGRecall_p)
                ReDim m_dGRecall_w(m_iGRecall_p, m_iGRecall_q)

                'load network architecture file
                For i = 1 To m_iGRecall_n
                    For j = 1 To m_iGRecall_p
                        Input(1, m_dGRecall_v(i, j))
                    Next j
                Next i

                For i = 1 To m_iGRecall_p
                    For j = 1 To m_iGRecall_q
                        Input(1, m_dGRecall_w(i, j))
                    Next j
                Next i
            Else
                MsgBox("Not correct network type!")
            End If
            FileClose(1)
        End If

        If m_iGRecallDAFlag = 1 Then
            Dim FileType As String
            Dim i, j As Integer

            FileOpen(1, m_sGNetworkName, OpenMode.Input)
            Input(1, FileType)
            If FileType = "DA" Then
                ' DA layout after the tag: n, then the n by n integer weights row by row.
                Input(1, m_iGRecall_n)

                'load InputDataGrid with the dimension of the amount of input vectors
                InputDataGrid.Cols = m_iGRecall_n

                'load the OutputDataGrid with the dimension of the number of output vectors
                OutputDataGrid.Cols = m_iGRecall_n

                ReDim m_iGRecall_vector1(m_iGRecall_n), m_iGRecall_vector2(m_iGRecall_n)
                ReDim m_iGRecall_input(m_iGRecall_n), m_iGRecall_output(m_iGRecall_n)
                ReDim m_iGRecall_weights(m_iGRecall_n, m_iGRecall_n)

                'load network architecture file
                For i = 1 To m_iGRecall_n
                    For j = 1 To m_iGRecall_n
                        Input(1, m_iGRecall_weights(i, j))
                    Next j
                Next i
            Else
                MsgBox("Not correct network type!")
            End If
            FileClose(1)
        End If

        'load network architecture file
        If m_iGRecallFAMFlag = 1 Then
            ' The direction box is shown as soon as the FAM flag is set, before the type tag is
            ' checked.
            FAMBackward.Visible = True

            Dim FileType As String
            Dim i, j As Integer

            FileOpen(1, m_sGNetworkName, OpenMode.Input)
            Input(1, FileType)

            If FileType = "FAM" Then
                ' FAM layout after the tag: n, p, then w as n by p. The grids start sized for
                ' forward recall.
                Input(1, m_iGRecall_n)
                Input(1, m_iGRecall_p)

                'load InputDataGrid with the dimension of the amount of input vectors
                InputDataGrid.Cols = m_iGRecall_n

                'load the OutputDataGrid with the dimension of the number of output vectors
                OutputDataGrid.Cols = m_iGRecall_p

                ReDim m_dGRecall_w(m_iGRecall_n, m_iGRecall_p)

                For i = 1 To m_iGRecall_n
                    For j = 1 To m_iGRecall_p
                        Input(1, m_dGRecall_w(i, j))
                    Next j
                Next i
            Else
                MsgBox("Not correct network type!")
            End If
            FileClose(1)
        End If

        If m_iGRecallBMFlag = 1 Then

            MsgBox("Not yet implemented")

        End If

    End Function

    ''' <summary>
    ''' Swaps the grid widths to match the chosen direction, so backward mode takes p inputs and
    ''' shows n outputs.
    ''' </summary>
    Private Sub FAMBackward_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAMBackward.CheckedChanged

        If FAMBackward.Checked = True Then
            InputDataGrid.Cols = m_iGRecall_p
            OutputDataGrid.Cols = m_iGRecall_n
        Else
            InputDataGrid.Cols = m_iGRecall_n
            OutputDataGrid.Cols = m_iGRecall_p
        End If

    End Sub
End Class
