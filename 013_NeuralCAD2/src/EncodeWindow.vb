''' <summary>
''' Trains one of several network kinds, chosen by the global m_iEncode flags, on vectors read from
''' files named in global settings, shows intermediate values in grids, and saves the resulting
''' weights. Load sizes the grids from the global vector sizes and hides those the chosen kind does
''' not use. cmdStart_Click reads the files, trains, fills the grids and enables saving.
''' cmdSaveNetwork_Click then writes the weights through WriteRows. The fields v, w, theta, Gamma
''' and wmatrix, with iG_n, iG_p and iG_q, are set only by a training run, so saving writes whatever
''' the last run left.
''' </summary>
Public Class EncodeWindow

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		' The Save button is wired here instead of with a Handles clause; without this line
		' clicking it would do nothing.
		AddHandler cmdSaveNetwork.Click, AddressOf cmdSaveNetwork_Click
	End Sub

	''' <summary>
	''' These arrays outlive a training run so that cmdSaveNetwork_Click can write them; each run
	''' ReDims the ones it uses, dropping earlier values. w changes shape with the network: (n, m)
	''' for FAM, (hidden, output) for BPN and CPN, (n, n) for BSB.
	''' </summary>
	Dim v(,) As Double                           'BPN & CPN
	Dim w(,) As Double                           'FAM, BPN, BSB & CPN
	Dim theta() As Double                        'BPN
	Dim Gamma() As Double                        'BPN
	Dim wmatrix(,) As Integer                    'DA

	''' <summary>
	''' Grid column counts come from the global sizes, so those must be set before the form is
	''' shown. Only BPN, CPN and BM size the hidden grid; BSB and FAM hide it, and DA also hides the
	''' node and error grids.
	''' </summary>
	Private Sub EncodeWindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' set values grids
		ErrorValuesGrid.Cols = m_iGOutputVectorSize
		InputValuesGrid.Cols = m_iGInputVectorSize
		OutputValuesGrid.Cols = m_iGOutputVectorSize
		' The network can only be saved after an encode has been executed
		cmdSaveNetwork.Enabled = False
		' Reset the change flags, they are set again when the user goes back
		' to change the data or the parameters
		iGChangeParameters = False
		iGChangeData = False

		' Now initialize nodes grids
		InputNodesGrid.Cols = m_iGInputVectorSize
		OutputNodesGrid.Cols = m_iGOutputVectorSize

		'Now set the hidden nodes grid, or hide it and its label for
		'the networks that have no hidden nodes
		If m_iEncodeBPNFlag = 1 Then
			HiddenNodesGrid.Cols = m_iGHiddenLayerSize
		End If
		If m_iEncodeCPNFlag = 1 Then
			HiddenNodesGrid.Cols = m_iGHiddenLayerSize
		End If
		If m_iEncodeBMFlag = 1 Then
			HiddenNodesGrid.Cols = m_iGHiddenLayerSize
		End If
		If m_iEncodeBSBFlag = 1 Then
			Label5.Visible = False
			HiddenNodesGrid.Visible = False
		End If
		If m_iEncodeFAMFlag = 1 Then
			Label5.Visible = False
			HiddenNodesGrid.Visible = False
		End If
		If m_iEncodeDAFlag = 1 Then
			Label3.Visible = False
			Label4.Visible = False
			Frame1.Visible = False
			InputNodesGrid.Visible = False
			OutputNodesGrid.Visible = False
			Label5.Visible = False
			HiddenNodesGrid.Visible = False
			Label6.Visible = False
			ErrorValuesGrid.Visible = False
		End If
	End Sub

	''' <summary>
	''' m_iGInputFlag = 1 sends the user to a data entry form, any other value to TrainingFiles. BSB
	''' and any kind not listed, such as DA, get EncodeDataEntry2; BPN, CPN, FAM and BM get
	''' EncodeDataEntry. Load clears iGChangeData again when this form is next loaded.
	''' </summary>
	Private Sub cmdChangeData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeData.Click
		Dim xencodedataentry As New EncodeDataEntry
		Dim xencodedataentry2 As New EncodeDataEntry2
		Dim xtrainingfiles As New TrainingFiles

		iGChangeData = True
		Me.Hide()
		If m_iGInputFlag = 1 Then
			If m_iEncodeBPNFlag = 1 Then
				xencodedataentry.Show()
			ElseIf m_iEncodeBSBFlag = 1 Then
				xencodedataentry2.Show()
			ElseIf m_iEncodeCPNFlag = 1 Then
				xencodedataentry.Show()
			ElseIf m_iEncodeFAMFlag = 1 Then
				xencodedataentry.Show()
			ElseIf m_iEncodeBMFlag = 1 Then
				xencodedataentry.Show()
			Else
				xencodedataentry2.Show()
			End If
		Else
			xtrainingfiles.Show()
		End If
	End Sub

	''' <summary>
	''' The form is picked by the first flag found in the order BPN, BSB, CPN, DA, BM; if none of
	''' these is 1, the FAM form is shown.
	''' </summary>
	Private Sub cmdChangeParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChangeParameters.Click
		Dim xencodebpn As New EncodeBPN
		Dim xencodebsb As New EncodeBSB
		Dim xencodecpn As New EncodeCPN
		Dim xencodeda As New EncodeDA
		Dim xencodefam As New EncodeFAM
		Dim xencodebm As New EncodeBM


		iGChangeParameters = True
		Me.Hide()
		If m_iEncodeBPNFlag = 1 Then
			xencodebpn.Show()
		ElseIf m_iEncodeBSBFlag = 1 Then
			xencodebsb.Show()
		ElseIf m_iEncodeCPNFlag = 1 Then
			xencodecpn.Show()
		ElseIf m_iEncodeDAFlag = 1 Then
			xencodeda.Show()
		ElseIf m_iEncodeBMFlag = 1 Then
			xencodebm.Show()
		Else
			xencodefam.Show()
		End If
	End Sub

	Private Sub cmdStartOver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartOver.Click
		Dim xchoosenetwork As New ChooseNetwork

		' Globals are reset before ChooseNetwork opens, so the next choice does not inherit this
		' run's settings.
		InitializeGlobals()
		Me.Hide()
		xchoosenetwork.Show()
	End Sub

	Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
		Dim iCh As Integer

		iCh = MsgBox("Are you sure you wish to exit?", vbYesNo + vbExclamation, "Exit")
		If iCh = vbYes Then
			Me.Close()
			Application.Exit()
		End If
	End Sub

	''' <summary>
	''' Each network kind has its own independent If block, checked in the order FAM, BM, BPN, BSB,
	''' CPN, DA. Every block reads the pattern count as the first value of file 1, with the vectors
	''' after it; targets, where used, come from file 2 with no count. Arrays are used from index 1,
	''' leaving index 0 unused.
	''' </summary>
	Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
		' Seeds Rnd from the system timer, so the random starting weights of BPN, BSB and CPN
		' differ from run to run.
		Randomize()
		' A run whose read failed left its files open; they are closed so that this one can open them.
		FileClose(1, 2)
		'Vectors and patterns
		Dim a() As Double                          'FAM, BPN, BSB & CPN
		Dim b(,) As Double                         'BPN, BSB & CPN
		Dim f() As Double                          'FAM, BPN & CPN
		Dim K(,) As Double                         'BPN & CPN target outputs
		Dim OutVec() As Double                     'BPN & CPN
		Dim u() As Double                          'BPN & CPN
		Dim n As Integer                           'input vector size
		Dim NumHiddenNodes, NumOutputNodes As Integer
		Dim NumPatterns As Integer
		Dim X_Main As String
		Dim U_Main As String

		'BPN Variables
		Dim c As Double                            'BPN & BSB
		Dim beta As Double                         'BPN & CPN
		Dim InputScale As Double
		Dim OutputScale As Double
		Dim ErrorThreshold As Double               'BPN & CPN
		Dim iNumItr As Integer
		Dim h() As Double
		Dim G() As Double
		Dim t() As Double
		Dim Delta(,) As Double
		Dim x1(,) As Double
		Dim v2(,) As Double
		Dim w2(,) As Double
		Dim GammaDelta As Double
		Dim ThetaDelta As Double
		Dim ErrorFlag As Integer
		Dim OG_Error As Integer

		'BSB Variables
		Dim Tlrnc As Double
		Dim iRepeat As Integer
		Dim Dv() As Double

		'CPN Variables
		Dim Norm As Double
		Dim GammaRate As Double
		Dim NumTimeSteps As Integer
		Dim fstar As Integer
		Dim AlphaTerm As Double
		Dim s As Double
		Dim Outputvector() As Double
		Dim Aout() As Double
		Dim Weight_Difference() As Double

		'BSB & CPN
		Dim WeightDelta As Double

		'DA Variables
		Dim D As Integer
		Dim alpha(,) As Integer
		Dim gama(,) As Integer
		Dim xx(,) As Integer
		Dim Patterns(,) As Integer

		'FAM Variables
		Dim temp As Double

		'Sums, counters and loop indexes
		Dim ips As Double
		Dim dTemp As Double
		Dim iIteration As Integer
		Dim I, J, K1, L, Idx As Integer

		'######FAM ENCODING ######
		If m_iEncodeFAMFlag = 1 Then
			' FAM reads the count but then only the first n input values, as one vector a, and the
			' first m output values, as f. Each weight is the minimum of an input and an output
			' component: with a(1) = 0.3 and f(2) = 0.7, w(1, 2) = 0.3.
			n = m_iGInputVectorSize  'lower dimension
			NumHiddenNodes = m_iGOutputVectorSize 'higher dimension

			FileOpen(1, m_sGInputVectorFile, OpenMode.Input)
			Input(1, m_iGNumInputVectors)
			NumPatterns = m_iGNumInputVectors
			iG_n = n
			iG_p = NumHiddenNodes
			X_Main = m_sGInputVectorFile
			U_Main = m_sGOutputVectorFile
			ReDim a(n) '0 to n
			ReDim f(NumHiddenNodes) '0 to m
			ReDim w(n, NumHiddenNodes) '0 to n and 0 to m

			For J = 1 To n
				Input(1, a(J))
			Next J
			FileClose(1)

			FileOpen(2, m_sGOutputVectorFile, OpenMode.Input)

			For J = 1 To NumHiddenNodes
				Input(2, f(J))
			Next J
			FileClose(2)

			InputValuesGrid.Row = 1
			OutputValuesGrid.Row = 1
			'end assignments

			'start of fuzzy ART algorithm FAM algorithm
			'THE FOLLOWING ALGORITHM IS FOR FAM FUZZY CENTROID
			' The following sets up the fuzzy_ART algorithm

			For J = 1 To n 'INITIALIZE ALL INPUTS NODE WEIGHTS
				InputValuesGrid.Col = J
				InputValuesGrid.CtlText = CStr(a(J))      'a(J) is the input vector.
				For K1 = 1 To NumHiddenNodes
					temp = a(J)
					If f(K1) < temp Then
						temp = f(K1)
					End If
					w(J, K1) = temp
				Next K1
			Next J

			' Every J writes the same grid row, so the row left showing is w(n, 1..m).
			For J = 1 To n
				For K1 = 1 To NumHiddenNodes
					OutputValuesGrid.Col = K1
					OutputValuesGrid.CtlText = CStr(w(J, K1))
				Next K1
			Next J
			' Now output the weights to the output values grid
			MsgBox("Done!")
		End If

		'###### Bidirectional Associative Memory ######
		If m_iEncodeBMFlag = 1 Then
		End If

		'###### BPN ENCODING ######
		If m_iEncodeBPNFlag = 1 Then
			' BPN reads NumPatterns input rows of n values, then NumPatterns target rows of
			' NumOutputNodes values, and divides each by its scale, so training runs on scaled
			' values.
			n = m_iGInputVectorSize
			NumHiddenNodes = m_iGHiddenLayerSize
			NumOutputNodes = m_iGOutputVectorSize
			FileOpen(1, m_sGInputVectorFile, OpenMode.Input)
			Input(1, m_iGNumInputVectors)
			NumPatterns = m_iGNumInputVectors
			iG_n = n
			iG_p = NumHiddenNodes
			iG_q = NumOutputNodes
			InputScale = dGInputScale
			OutputScale = dGOutputScale
			c = dGAlpha
			beta = dGBeta
			ErrorThreshold = dGErrorThreshold
			iNumItr = iGMaxIterations
			X_Main = m_sGInputVectorFile
			U_Main = m_sGOutputVectorFile
			ReDim a(n)
			ReDim f(NumHiddenNodes)
			ReDim theta(NumHiddenNodes)
			ReDim t(NumHiddenNodes)
			ReDim OutVec(NumOutputNodes)
			ReDim u(n)
			ReDim h(NumOutputNodes)
			ReDim G(NumOutputNodes)
			ReDim Gamma(NumOutputNodes)
			ReDim v(n, NumHiddenNodes)
			ReDim v2(n, NumHiddenNodes)
			ReDim w(NumHiddenNodes, NumOutputNodes)
			ReDim w2(NumHiddenNodes, NumOutputNodes)
			ReDim b(NumPatterns, n)
			ReDim K(NumPatterns, NumOutputNodes)
			ReDim Delta(NumPatterns, NumOutputNodes)
			ReDim x1(NumPatterns, NumOutputNodes)

			' Weights and biases start uniform in [-1, 1): Rnd is in [0, 1), so 2 * Rnd() - 1 is
			' too.
			For J = 1 To n
				For K1 = 1 To NumHiddenNodes
					v(J, K1) = (2 * Rnd()) - 1
				Next K1
			Next J
			For J = 1 To NumHiddenNodes
				For K1 = 1 To NumOutputNodes
					w(J, K1) = (2 * Rnd()) - 1
				Next K1
			Next J
			For J = 1 To NumHiddenNodes
				theta(J) = 2 * Rnd() - 1
			Next J
			For J = 1 To NumOutputNodes
				Gamma(J) = 2 * Rnd() - 1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To n
					b(J, K1) = 0
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To NumOutputNodes
					K(J, K1) = 0
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To n
					Input(1, b(J, K1))
				Next K1
				For K1 = 1 To n
					' Inputs are divided by the input scale before training. With InputScale = 10,
					' a raw value of 7 becomes 0.7.
					b(J, K1) = b(J, K1) / InputScale
				Next K1
			Next J
			FileClose(1)
			FileOpen(2, m_sGOutputVectorFile, OpenMode.Input)
			For J = 1 To NumPatterns
				For K1 = 1 To NumOutputNodes
					Input(2, K(J, K1))
				Next K1
				For K1 = 1 To NumOutputNodes
					K(J, K1) = K(J, K1) / OutputScale
				Next K1
			Next J
			FileClose(2)
			iIteration = 0
			ErrorFlag = 0
			' Every grid restarts at row 0 and each pattern adds one row, so rows accumulate
			' across epochs: 3 patterns over 4 epochs fill rows 1 to 12.
			InputValuesGrid.Row = 0
			IterationsGrid.Row = 0
			OutputValuesGrid.Row = 0
			ErrorValuesGrid.Row = 0
			HiddenNodesGrid.Row = 0
			OutputNodesGrid.Row = 0
			InputNodesGrid.Row = 0

			' Training is online: each pattern's forward pass is followed at once by updates to w,
			' Gamma, v and theta, so the next pattern sees the changed weights.
			While ErrorFlag = 0
				For L = 1 To NumPatterns
					For J = 1 To NumHiddenNodes
						ips = 0
						For I = 1 To n
							ips = ips + b(L, I) * v(I, J)
						Next I
						dTemp = ips + theta(J)
						f(J) = ThresholdValue(dTemp)
					Next J
					InputValuesGrid.Row = InputValuesGrid.Row + 1
					InputNodesGrid.Row = InputNodesGrid.Row + 1
					For J = 1 To n
						InputValuesGrid.Col = J
						InputValuesGrid.CtlText = Format(b(L, J), "0.######")
						InputNodesGrid.Col = J
						InputNodesGrid.CtlText = Format(b(L, J), "0.######")
					Next J
					IterationsGrid.Col = 1
					IterationsGrid.Row = IterationsGrid.Row + 1
					IterationsGrid.CtlText = CStr(iIteration)
					For K1 = 1 To NumOutputNodes
						ips = 0
						For J = 1 To NumHiddenNodes
							ips = ips + f(J) * w(J, K1)
						Next J
						dTemp = ips + Gamma(K1)
						h(K1) = ThresholdValue(dTemp)
					Next K1
					OutputValuesGrid.Row = OutputValuesGrid.Row + 1
					For K1 = 1 To NumOutputNodes
						OutputValuesGrid.Col = K1
						OutputValuesGrid.CtlText = Format(h(K1), "0.######")
					Next K1
					For K1 = 1 To NumOutputNodes
						' G holds outputs scaled back to target units. With h = 0.5 and
						' OutputScale = 10, G = 5.
						G(K1) = h(K1) * OutputScale
					Next K1
					For K1 = 1 To NumOutputNodes
						' Output error term: the factor h(1 - h) times target minus output. With h
						' = 0.5 and target 1, Delta = 0.25 * 0.5 = 0.125.
						Delta(L, K1) = h(K1) * (1 - h(K1)) * (K(L, K1) - h(K1))
					Next K1
					For K1 = 1 To NumOutputNodes
						x1(L, K1) = K(L, K1) - h(K1)
					Next K1
					ErrorValuesGrid.Row = ErrorValuesGrid.Row + 1
					For K1 = 1 To NumOutputNodes
						ErrorValuesGrid.Col = K1
						ErrorValuesGrid.CtlText = Format(Delta(L, K1), "0.000000")
					Next K1
					' Hidden error terms t are propagated back through w before w is updated
					' below; moving this after the update would mix in the new weights.
					For J = 1 To NumHiddenNodes
						ips = 0
						For K1 = 1 To NumOutputNodes
							ips = ips + w(J, K1) * Delta(L, K1)
						Next K1
						t(J) = f(J) * (1 - f(J)) * ips
					Next J
					' Output weights and biases step by rate c (dGAlpha) times the error term;
					' hidden weights and biases below use beta instead.
					For K1 = 1 To NumOutputNodes
						For J = 1 To NumHiddenNodes
							w2(J, K1) = c * f(J) * Delta(L, K1)
						Next J
					Next K1
					For J = 1 To NumHiddenNodes
						For K1 = 1 To NumOutputNodes
							w(J, K1) = w(J, K1) + w2(J, K1)
						Next K1
					Next J
					OutputNodesGrid.Row = OutputNodesGrid.Row + 1
					For K1 = 1 To NumOutputNodes
						GammaDelta = c * Delta(L, K1)
						Gamma(K1) = Gamma(K1) + GammaDelta
						OutputNodesGrid.Col = K1
						OutputNodesGrid.CtlText = Format(Gamma(K1), "0.000000")
					Next K1
					For J = 1 To NumHiddenNodes
						For I = 1 To n
							v2(I, J) = beta * b(L, I) * t(J)
						Next I
					Next J
					For I = 1 To n
						For J = 1 To NumHiddenNodes
							v(I, J) = v(I, J) + v2(I, J)
						Next J
					Next I
					HiddenNodesGrid.Row = HiddenNodesGrid.Row + 1
					For J = 1 To NumHiddenNodes
						ThetaDelta = beta * t(J)
						theta(J) = theta(J) + ThetaDelta
						HiddenNodesGrid.Col = J
						HiddenNodesGrid.CtlText = Format(theta(J), "0.000000")
					Next J
				Next L
				' The check uses the Delta values left by this epoch, each computed before its own
				' pattern's update. ErrorFlag is not reset inside the loop, so once any |Delta|
				' exceeds ErrorThreshold, OG_Error becomes 0 and stays 0. With threshold 0.01,
				' deltas 0.005 and 0.02 give another epoch.
				ErrorFlag = 1
				OG_Error = 1
				For L = 1 To NumPatterns
					For K1 = 1 To NumOutputNodes
						If Math.Abs(Delta(L, K1)) > ErrorThreshold Then
							ErrorFlag = 0
						End If
						OG_Error = OG_Error * ErrorFlag
					Next K1
				Next L
				ErrorFlag = OG_Error
				' The cap check runs after the error check and overrides it. Since iIteration
				' starts at 0 and is tested before it is incremented, iNumItr = 100 allows at
				' most 102 passes.
				If iIteration > iNumItr Then
					ErrorFlag = 1
				End If
				iIteration = iIteration + 1
			End While
			MsgBox("Done!")
		End If

		'###### BSB ENCODING ######
		If m_iEncodeBSBFlag = 1 Then
			' BSB trains an n by n matrix so that each stored vector maps back onto itself, using
			' only the input file.
			n = m_iGInputVectorSize
			FileOpen(1, m_sGInputVectorFile, OpenMode.Input)
			Input(1, m_iGNumInputVectors)
			NumPatterns = m_iGNumInputVectors
			iG_n = n
			ips = 0
			dTemp = 0
			c = dGAlpha
			Tlrnc = dGErrorThreshold
			X_Main = m_sGInputVectorFile
			ReDim Dv(n)
			ReDim a(n)
			ReDim w(n, n)
			ReDim b(NumPatterns, n)
			For J = 1 To n
				For K1 = 1 To n

					w(J, K1) = (2 * Rnd()) - 1
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To n

					b(J, K1) = (2 * Rnd()) - 1
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To n
					Input(1, b(J, K1))
				Next K1
			Next J
			FileClose(1)
			iIteration = 0
			InputValuesGrid.Row = 0
			IterationsGrid.Row = 0
			ErrorValuesGrid.Row = 0
			iRepeat = 1
			' iRepeat is cleared at the start of each pass, so the loop ends only when a whole
			' pass leaves every residual of every pattern within Tlrnc.
			While iRepeat = 1
				iRepeat = 0
				For L = 1 To NumPatterns
					InputValuesGrid.Row = InputValuesGrid.Row + 1
					For J = 1 To n
						a(J) = b(L, J)
						InputValuesGrid.Col = J
						InputValuesGrid.CtlText = Format(b(L, J), "0.######")
					Next J
					IterationsGrid.Col = 1
					IterationsGrid.Row = IterationsGrid.Row + 1
					IterationsGrid.CtlText = Str(iIteration)
					' For each weight w(J, K1) the output of node K1 is recomputed from the
					' current weights, Dv(K1) is target minus that output, and the weight moves by
					' c * a(J) * Dv(K1). Because the sum is redone inside the J loop, each update
					' already sees the earlier ones in that column.
					For J = 1 To n
						For K1 = 1 To n
							ips = 0
							For Idx = 1 To n
								ips = ips + w(Idx, K1) * a(Idx)
							Next Idx
							Dv(K1) = b(L, K1) - ips
							WeightDelta = c * a(J) * Dv(K1)
							w(J, K1) = w(J, K1) + WeightDelta
						Next K1
					Next J
					' The residuals tested are those from the last J, computed before row n was
					' updated.
					For Idx = 1 To n
						If Math.Abs(Dv(Idx)) > Tlrnc Then iRepeat = 1
					Next Idx
					dTemp = 0
					For Idx = 1 To n
						If Dv(Idx) > dTemp Then dTemp = Dv(Idx)
					Next Idx
					ErrorValuesGrid.Row = ErrorValuesGrid.Row + 1
					For Idx = 1 To n
						ErrorValuesGrid.Col = Idx
						ErrorValuesGrid.CtlText = Format(Dv(Idx), "0.000000")
					Next Idx
				Next L
				iIteration = iIteration + 1
			End While
			MsgBox("Done!")
		End If
		'###CPN ENCODING###
		If m_iEncodeCPNFlag = 1 Then
			' CPN reads inputs and targets unscaled and handles each pattern once, in file order,
			' with no repeat passes.
			n = m_iGInputVectorSize
			NumHiddenNodes = m_iGHiddenLayerSize
			NumOutputNodes = m_iGOutputVectorSize
			FileOpen(1, m_sGInputVectorFile, OpenMode.Input)
			Input(1, m_iGNumInputVectors)
			NumPatterns = m_iGNumInputVectors
			iG_n = n
			iG_p = NumHiddenNodes
			iG_q = NumOutputNodes
			beta = dGBeta
			GammaRate = dGGamma
			ErrorThreshold = dGErrorThreshold
			NumTimeSteps = m_iGNumTimeSteps
			X_Main = m_sGInputVectorFile
			U_Main = m_sGOutputVectorFile
			ReDim a(n)
			ReDim f(NumHiddenNodes)
			ReDim OutVec(NumOutputNodes)
			ReDim u(n)
			ReDim Aout(NumHiddenNodes) 'I believe it should be 1 to N
			ReDim Weight_Difference(NumHiddenNodes)
			ReDim Outputvector(n)
			ReDim v(n, NumHiddenNodes)
			ReDim w(NumHiddenNodes, NumOutputNodes)
			ReDim b(NumPatterns, n)
			ReDim K(NumPatterns, NumOutputNodes)
			For J = 1 To n
				For K1 = 1 To NumHiddenNodes

					v(J, K1) = Rnd()
				Next K1
			Next J
			For J = 1 To NumHiddenNodes
				For K1 = 1 To NumOutputNodes

					w(J, K1) = Rnd()
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To n

					b(J, K1) = 0
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To NumOutputNodes

					K(J, K1) = 0
				Next K1
			Next J
			For J = 1 To NumPatterns
				For K1 = 1 To n

					Input(1, b(J, K1))
				Next K1
			Next J
			FileClose(1)
			FileOpen(2, m_sGOutputVectorFile, OpenMode.Input)
			For J = 1 To NumPatterns
				For K1 = 1 To NumOutputNodes
					Input(2, K(J, K1))
				Next K1
			Next J
			FileClose(2)
			InputValuesGrid.Row = 0
			IterationsGrid.Row = 0
			ErrorValuesGrid.Row = 0
			OutputValuesGrid.Row = 0
			For L = 1 To NumPatterns
				' Each input is scaled to unit length: b = (3, 4) has norm 5 and becomes (0.6,
				' 0.8).
				ips = 0
				For J = 1 To n
					ips = ips + b(L, J) * b(L, J)
				Next J
				Norm = Math.Sqrt(ips)
				For J = 1 To n
					a(J) = b(L, J) / Norm
				Next J
				InputValuesGrid.Row = InputValuesGrid.Row + 1
				For J = 1 To n
					InputValuesGrid.Col = J
					InputValuesGrid.CtlText = Format(a(J), "0.######")
				Next J
				IterationsGrid.Col = 1
				IterationsGrid.Row = IterationsGrid.Row + 1
				IterationsGrid.CtlText = Str(L)
				' The hidden weights drawn at random before the pattern loop carry over from
				' pattern to pattern; each column is scaled to unit length.
				For J = 1 To NumHiddenNodes
					ips = 0
					For I = 1 To n
						ips = ips + v(I, J) * v(I, J)
					Next I
					Norm = Math.Sqrt(ips)
					For I = 1 To n
						v(I, J) = v(I, J) / Norm
					Next I
				Next J
				' The loop runs NumTimeSteps - 1 steps, so NumTimeSteps = 1 runs none.
				' iIteration is reused as the step counter that is passed to alpha2.
				For iIteration = 1 To NumTimeSteps - 1
					' Winner search: fstar is the hidden node whose weight column lies nearest to
					' a in Euclidean distance, and Weight_Difference(0) holds the best distance so
					' far. Because the test is >=, a tie goes to the later node: distances 0.4,
					' 0.2, 0.2 pick node 3.
					fstar = 0
					For J = 1 To NumHiddenNodes
						For I = 1 To n
							Outputvector(I) = a(I) - v(I, J)
						Next I
						ips = 0
						For I = 1 To n
							ips = ips + Outputvector(I) * Outputvector(I)
						Next I
						s = Math.Sqrt(ips)
						If J = 1 Then
							Weight_Difference(0) = s
						End If
						If Weight_Difference(0) >= s And J > 0 Then
							Weight_Difference(0) = s
							fstar = J
						End If
					Next J
					' Only the winner's column changes: it moves toward a by the fraction
					' alpha2(iIteration), is rescaled to unit length, and its dot product with a
					' becomes f(fstar).
					For I = 1 To n
						AlphaTerm = alpha2(iIteration) * (a(I) - v(I, fstar))
						v(I, fstar) = v(I, fstar) + AlphaTerm
					Next I
					ips = 0
					For I = 1 To n
						ips = ips + v(I, fstar) * v(I, fstar)
					Next I
					Norm = Math.Sqrt(ips)
					For I = 1 To n
						v(I, fstar) = v(I, fstar) / Norm
					Next I
					ips = 0
					For I = 1 To n
						ips = ips + v(I, fstar) * a(I)
					Next I
					f(fstar) = ips
					ErrorValuesGrid.Row = ErrorValuesGrid.Row + 1
					For K1 = 1 To NumOutputNodes
						OutVec(K1) = K(L, K1)
						' The winner's output weights become (1 - beta) * w + GammaRate * f * K.
						' With beta = 0.1, GammaRate = 0.1, w = 0.5, f = 1 and K = 1, the step is
						' 0.05 and w becomes 0.55. The error grid shows this step, not an output
						' error.
						WeightDelta = (-beta * w(fstar, K1)) + (GammaRate * f(fstar) * OutVec(K1))
						w(fstar, K1) = w(fstar, K1) + WeightDelta
						ErrorValuesGrid.Col = K1
						ErrorValuesGrid.CtlText = Format(WeightDelta, "0.000000")
					Next K1
					OutputValuesGrid.Row = OutputValuesGrid.Row + 1
					For K1 = 1 To NumOutputNodes
						OutputValuesGrid.Col = K1
						OutputValuesGrid.CtlText = Format(w(fstar, K1), "0.000000")
					Next K1
				Next iIteration
			Next L
			MsgBox("Done!")
		End If

		'##### Discrete Associate Memory #####
		If m_iEncodeDAFlag = 1 Then
			' DA sums, over all patterns, the integer outer product of the pattern with itself
			' minus the identity alpha. For p = (1, -1) the product is [[1, -1], [-1, 1]], and
			' subtracting the identity gives [[0, -1], [-1, 0]].
			n = m_iGInputVectorSize
			D = n
			iG_n = n

			OutputValuesGrid.Cols = D * D

			FileOpen(1, m_sGInputVectorFile, OpenMode.Input)
			Input(1, m_iGNumInputVectors)
			NumPatterns = m_iGNumInputVectors
			X_Main = m_sGInputVectorFile
			ReDim alpha(D, D)
			ReDim wmatrix(D, D)
			ReDim gama(D, D)
			ReDim xx(D, D)
			' If D exceeds NumPatterns, the extra rows stay 0 and are never read.
			ReDim Patterns(Math.Max(NumPatterns, D), D)

			For J = 1 To D
				For K1 = 1 To D
					alpha(J, K1) = 0
				Next K1
			Next J

			For J = 1 To D
				alpha(J, J) = 1
			Next J

			For J = 1 To D
				For K1 = 1 To D
					wmatrix(J, K1) = 0
				Next K1
			Next J

			For J = 1 To NumPatterns
				For K1 = 1 To D
					Input(1, Patterns(J, K1))
				Next K1
			Next J
			FileClose(1)

			'The following is used to assign the w(array) to the w_matrix
			'(convert to orthogonal basis vectors)
			IterationsGrid.Row = 0
			OutputValuesGrid.Row = 0

			For L = 1 To NumPatterns
				For J = 1 To n
					For K1 = 1 To n
						gama(J, K1) = Patterns(L, J) * Patterns(L, K1)
					Next K1
				Next J
				For J = 1 To n
					For K1 = 1 To n
						xx(J, K1) = gama(J, K1) - alpha(J, K1)
					Next K1
				Next J
				For J = 1 To n
					For K1 = 1 To n
						wmatrix(J, K1) = wmatrix(J, K1) + xx(J, K1)
					Next K1
				Next J
				IterationsGrid.Col = 1
				IterationsGrid.Row = IterationsGrid.Row + 1
				IterationsGrid.CtlText = Str(L)
				OutputValuesGrid.Row = 1
				For J = 1 To D
					For K1 = 1 To D
						' Entry (J, K1) goes to column (J - 1) * D + K1: with D = 3, entry (2, 1)
						' is column 4. Row 1 is rewritten after every pattern, so it shows the
						' running sum.
						OutputValuesGrid.Col = (J - 1) * D + K1
						OutputValuesGrid.CtlText = Str(wmatrix(J, K1))
					Next K1
				Next J
			Next L
			MsgBox("Done!")
		End If
		' Reached after every run, so saving is enabled even for BM, whose block does nothing.
		cmdSaveNetwork.Enabled = True
	End Sub

	''' <summary>
	''' Writes the trained network to the file the user picks, in the order RecallDataEntry.InitGrids
	''' reads it back: the type tag, the sizes, then the weights, matrices row by row from index 1.
	''' </summary>
	Private Sub cmdSaveNetwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim I, J As Integer

		' Cancelling the dialog writes nothing and leaves any existing file as it was.
		If cdlgSaveNetwork.ShowDialog() <> DialogResult.OK Then Exit Sub
		' Opening for Output creates or empties the file. WriteRows writes to file number 3 too,
		' so the file must stay open until the last WriteRows call returns.
		FileOpen(3, cdlgSaveNetwork.FileName, OpenMode.Output)
		' Branches follow the order BPN, BSB, CPN, DA, FAM; with only the BM flag set none matches
		' and the file is left empty.
		If m_iEncodeBPNFlag = 1 Then
			' The BPN header keeps both scales with the sizes; theta and then Gamma follow the two
			' matrices.
			Write(3, "BPN", iG_n, iG_p, iG_q, dGInputScale, dGOutputScale)
			WriteRows(v, iG_n, iG_p)
			WriteRows(w, iG_p, iG_q)
			For J = 1 To iG_p
				Write(3, theta(J))
			Next J
			For J = 1 To iG_q
				Write(3, Gamma(J))
			Next J
		ElseIf m_iEncodeBSBFlag = 1 Then
			Write(3, "BSB", iG_n)
			' Training sums w(j, i) * a(j) into node i, recall sums W(i, j) * a(j): the columns of w
			' are written as the rows recall reads.
			For I = 1 To iG_n
				For J = 1 To iG_n
					Write(3, w(J, I))
				Next J
			Next I
		ElseIf m_iEncodeCPNFlag = 1 Then
			Write(3, "CPN", iG_n, iG_p, iG_q)
			WriteRows(v, iG_n, iG_p)
			WriteRows(w, iG_p, iG_q)
		ElseIf m_iEncodeDAFlag = 1 Then
			Write(3, "DA", iG_n)
			WriteRows(wmatrix, iG_n, iG_n)
		ElseIf m_iEncodeFAMFlag = 1 Then
			Write(3, "FAM", iG_n, iG_p)
			WriteRows(w, iG_n, iG_p)
		End If
		FileClose(3)
	End Sub

	''' <summary>
	''' Taking System.Array lets one routine write both the Double matrices and the Integer wmatrix
	''' through GetValue. Rows 1 to iRows and columns 1 to iCols are written row by row, skipping
	''' index 0; the caller must already have file 3 open.
	''' </summary>
	Private Sub WriteRows(ByVal m As System.Array, ByVal iRows As Integer, ByVal iCols As Integer)
		Dim I, J As Integer
		For I = 1 To iRows
			For J = 1 To iCols
				Write(3, m.GetValue(I, J))
			Next J
		Next I
	End Sub

End Class
