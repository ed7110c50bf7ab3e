''' <summary>
''' Holds the state that the program's screens share, plus a few numeric helpers. Forms set the
''' Public fields directly; for example, RecallBM writes m_sGNetworkName and branches on
''' m_iGInputFlag. InitializeGlobals gives the flags and activation parameters their starting
''' values. ThresholdValue turns an input into an output using the activation picked by the flag
''' fields, in a fixed order of priority.
''' </summary>
Module Module1
    ''' <summary>
    ''' Calls the Win32 WinHelpA function in user32 to open a help file for a window; the HELP_
    ''' constants below are the values passed as wCommand.
    ''' </summary>
    Public Declare Function WinHelp Lib "user32" Alias "WinHelpA" (ByVal WindowHdl As IntPtr, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As IntPtr) As Integer
    Public Const HELP_INDEX = 3
    Public Const HELP_CONTENTS = &H3&
    Public Const HELP_HELPONHELP = 4
    Public Const HELP_SETINDEX = 5
    Public Const HELP_SETCONTENTS = &H5&
    Public Const HELP_CONTEXTPOPUP = &H8&
    Public Const HELP_FORCEFILE = &H9&
    Public Const HELP_KEY = &H101
    Public Const HELP_COMMAND = &H102&
    Public Const HELP_PARTIALKEY = &H105&
    Public Const HELP_MULTIKEY = &H201&
    Public Const HELP_SETWINPOS = &H203&

    Public m_sGWeightFile1 As String
    Public m_sGWeightFile2 As String
    Public m_sGThresholdFile1 As String
    Public m_sGThresholdFile2 As String
    'Neural Network Globals
    Public m_iGInputVectorSize As Integer
    Public m_iGNumInputVectors As Integer
    ''' <summary>
    ''' Chooses the screen that RecallBM opens next: 1 leads to RecallDataEntry and 2 to
    ''' TrainingFiles; InitializeGlobals starts it at 1.
    ''' </summary>
    Public m_iGInputFlag As Integer
    Public m_iGSaveWeightFlag As Integer
    Public m_iGSaveThreshFlag As Integer
    Public m_iGHiddenLayerSize As Integer
    Public m_iGOutputVectorSize As Integer
    Public m_iGNumTimeSteps As Integer
    Public m_iGTest As Integer
    Public m_iGStartFlag As Integer
    Public m_iEncodeDAFlag As Integer
    Public m_iEncodeBPNFlag As Integer
    Public m_iEncodeCPNFlag As Integer
    Public m_iEncodeBSBFlag As Integer
    Public m_iEncodeFAMFlag As Integer
    Public m_iEncodeBMFlag As Integer
    Public m_iGRecallDAFlag As Integer
    Public m_iGRecallBPNFlag As Integer
    Public m_iGRecallCPNFlag As Integer
    Public m_iGRecallBSBFlag As Integer
    Public m_iGRecallBMFlag As Integer
    Public m_iGRecallFAMFlag As Integer
    Public m_iGRecallFlag As Integer
    ''' <summary>
    ''' ThresholdValue tests the activation flags below in declaration order, and the first one
    ''' equal to 1 wins. m_iRatioSquaresFlag is never tested, because the ratio of squares is the
    ''' fallback when none is set.
    ''' </summary>
    Public m_iLinearFlag As Integer
    Public m_iRampFlag As Integer
    Public m_iStepFlag As Integer
    Public m_iLogisticFlag As Integer
    Public m_iTanhFlag As Integer
    Public m_iRatioSquaresFlag As Integer
    Public m_iGNumWeight As Integer
    Public m_iGNumThresh As Integer
    Public m_iGInWeightFlag As Integer
    Public m_iGIterations As Integer
    Public m_iGOutvectorFlag As Integer
    Public m_iGCancel As Integer
    Public m_iGRecallFirst As Integer
    Public m_iGRecall_n As Integer
    Public m_iGRecallInitialize As Integer
    Public m_iGRecall_p As Integer
    Public m_iGRecall_q As Integer
    Public m_iGRecall_outvalue As Integer
    Public m_iGRecall_count As Integer
    Public m_iGRecall_dvalue1 As Integer
    Public m_iGRecall_value1 As Integer
    Public m_iGRecall_value As Integer

    Public m_iGRecall_g As Integer
    Public m_iGRecall_s As Integer
    Public m_iGRecall_vector1() As Integer
    Public m_iGRecall_vector2() As Integer
    Public m_iGRecall_input() As Integer
    Public m_iGRecall_output() As Integer
    Public m_iGRecall_weights(,) As Integer
    Public iGInputData() As Integer
    Public iGOutputData() As Integer
    Public iGEncodeFlag As Boolean
    Public iGRecallFlag As Boolean
    Public iGMaxIterations As Integer
    Public iGSaveNetwork As Boolean
    Public iG_n As Integer
    Public iG_p As Integer
    Public iG_q As Integer
    Public iGChangeParameters As Boolean
    Public iGChangeData As Boolean
    Public m_dGGamma As Double
    Public m_dGAlpha As Double
    Public m_dGBeta As Double
    Public m_dGErrorThreshold As Double
    Public m_dValue As Double
    Public m_cGRecall_stemp As String
    Public m_dGRecall_inscale As Double
    Public m_dGRecall_outscale As Double
    Public m_dGRecall_beta As Double
    Public m_dGRecall_error As Double

    Public m_dGRecall_v(,) As Double
    Public m_dGRecall_w(,) As Double
    Public m_dGRecall_theta() As Double
    Public m_dGRecall_gamma() As Double
    Public m_dGRecall_input() As Double
    Public m_dGRecall_output() As Double
    Public m_dGRecall_vector1() As Double
    Public m_dGRecall_vector2() As Double
    Public m_dGRecall_a() As Double
    Public m_dGRecall_b() As Double
    Public m_dGRecall_c() As Double
    Public m_dGRecall_aold() As Double
    Public m_sGRecall_vname As String
    Public m_sGRecall_fname As String
    Public m_sGRecall_wname As String
    Public m_sGRecall_thname As String
    Public m_sGRecall_gname As String
    Public m_sGRecall_vfile As String
    Public m_sGRecall_out_file As String
    Public dGInputData() As Double
    Public dGOutputData() As Double
    Public dGInputScale As Double
    Public dGOutputScale As Double
    Public dGAlpha As Double
    Public dGBeta As Double
    Public dGGamma As Double
    Public dGErrorThreshold As Double
    Public dGLinearSlope As Double
    Public dGRampBoundary As Double
    Public dGStepUpperBoundary As Double
    Public dGStepLowerBoundary As Double
    Public m_sGOutputVector As String
    Public m_sGInputVector As String
    ''' <summary>
    ''' Path of the network file; RecallBM writes it from its path box on Browse and again on Next.
    ''' </summary>
    Public m_sGNetworkName As String
    Public m_sGInputVectorFile As String
    Public m_sGOutputVectorFile As String
    Public m_sGTempFile As String
    ''' <summary>
    ''' Puts the flags into a known starting state: input and recall mode 1, weight and threshold
    ''' counts 1, every encode, recall and activation flag cleared, and unit slope, ramp and step
    ''' bounds. With no activation flag set, ThresholdValue uses the ratio of squares until one is
    ''' set.
    ''' </summary>
    Public Function InitializeGlobals() As Boolean
        'We'd better initialize the globals or bad things might happen.
        m_iGInputFlag = 1
        m_iEncodeDAFlag = 0
        m_iEncodeBPNFlag = 0
        m_iEncodeCPNFlag = 0
        m_iEncodeBSBFlag = 0
        m_iEncodeFAMFlag = 0
        m_iEncodeBMFlag = 0
        m_iGRecallDAFlag = 0
        m_iGRecallBPNFlag = 0
        m_iGRecallCPNFlag = 0
        m_iGRecallBSBFlag = 0
        m_iGRecallFAMFlag = 0
        m_iGRecallBMFlag = 0
        m_iGRecallFlag = 1
        m_iGNumWeight = 1
        m_iGNumThresh = 1
        m_iGOutvectorFlag = 0
        m_iGCancel = 0
        m_iGRecallFirst = 1
        m_iGRecallInitialize = 0
        iGEncodeFlag = True
        iGRecallFlag = False
        m_iLinearFlag = 0
        m_iRampFlag = 0
        m_iStepFlag = 0
        m_iLogisticFlag = 0
        m_iTanhFlag = 0
        m_iRatioSquaresFlag = 0
        dGLinearSlope = 1.0#
        dGRampBoundary = 1.0#
        dGStepUpperBoundary = 1.0#
        dGStepLowerBoundary = -1.0#
    End Function

    ''' <summary>
    ''' True when every box holds a number. Otherwise the user is told and False is returned, so
    ''' the screen stays open with the globals it sets unchanged.
    ''' </summary>
    Public Function EntriesAreNumbers(ByVal ParamArray boxes() As TextBox) As Boolean
        For Each box As TextBox In boxes
            ' IsNumeric fails on empty or blank text, so an untouched box is rejected. The loop
            ' stops at the first bad box, so one message appears however many boxes are wrong, and
            ' an empty list returns True.
            If Not IsNumeric(box.Text) Then
                MsgBox("Please enter a number in each box!")
                Return False
            End If
        Next
        Return True
    End Function

    ' Check output vector form flag
    Public Function outvector_check() As Boolean
        ' Only the value 2 counts; the default 0 from InitializeGlobals and any other value give
        ' False.
        If m_iGOutvectorFlag = 2 Then
            outvector_check = True
        Else
            outvector_check = False
        End If
    End Function

    Public Function RetNumVectors(ByVal numvectors As Integer)
        ' Only stores the count in m_iGNumInputVectors.
        m_iGNumInputVectors = numvectors
    End Function

    Public Function alpha1(ByVal arg As Double) As Double
        ' Reciprocal of arg, e.g. 4 gives 0.25; an arg of 0 gives infinity under Double division
        ' rather than an error.
        alpha1 = 1 / arg
        Exit Function
    End Function
    Public Function Rand1() As Double
        Dim ran, v As Double
        ran = Rnd()
        If ran > 1.0# Then
            v = ran / 10.0#
        Else
            v = ran
        End If

        Rand1 = v
        Exit Function
    End Function
    Public Function alpha2(ByVal arg As Double) As Double
        Dim v As Double
        ' Falls linearly from 0.2 at arg 0 to 0 at arg 10000, e.g. 5000 gives 0.2 × 0.5 = 0.1;
        ' past 10000 the result turns negative.
        v = 0.2 * (1.0# - arg / 10000.0#)
        alpha2 = v
        Exit Function
    End Function

    ''' <summary>
    ''' Applies the activation chosen by the flags to arg. Linear scales by dGLinearSlope, ramp
    ''' clamps to ±dGRampBoundary, and step gives the upper bound for positive arg and the lower
    ''' bound otherwise. Logistic and tanh use their usual curves, and with no flag set a positive
    ''' arg gives arg²/(1+arg²) and anything else gives 0.
    ''' </summary>
    Public Function ThresholdValue(ByVal arg As Double) As Double
        Dim v, w As Double
        If (m_iLinearFlag = 1) Then
            v = dGLinearSlope * arg
        ElseIf (m_iRampFlag = 1) Then
            ' The ramp boundary is made positive and non-zero and written back to the global, so
            ' later calls see the change. For example, a boundary of -2 becomes 2, so arg 3 yields
            ' 2 and arg -5 yields -2.
            If (dGRampBoundary = 0.0) Then
                dGRampBoundary = 1.0#
            End If
            If (dGRampBoundary < 0.0) Then
                w = -dGRampBoundary
                dGRampBoundary = w
            End If
            If (arg >= dGRampBoundary) Then
                v = dGRampBoundary
            ElseIf (arg <= -dGRampBoundary) Then
                v = -dGRampBoundary
            Else : v = arg
            End If
        ElseIf (m_iStepFlag = 1) Then
            ' An arg of exactly 0 takes the lower bound, which is -1 by default.
            If (arg > 0.0) Then
                v = dGStepUpperBoundary
            Else : v = dGStepLowerBoundary
            End If
        ElseIf (m_iLogisticFlag = 1) Then
            ' Same as 1/(1+e^-arg): arg 0 gives 0.5, and large positive arg tends to 1.
            v = 1.0# / (1.0# + 1.0# / Math.Exp(arg))
        ElseIf (m_iTanhFlag = 1) Then
            v = Math.Tanh(arg)
        ElseIf (arg > 0.0) Then
            ' For example, arg 2 gives 4/5 = 0.8; results stay in [0, 1).
            v = (arg * arg) / (1.0# + arg * arg)
        Else : v = 0.0#
        End If
        ThresholdValue = v
        Exit Function
    End Function

End Module
