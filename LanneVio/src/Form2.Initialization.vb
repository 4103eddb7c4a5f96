' Builds indexed control arrays from individually declared controls, fills the form with starting
' values and ranges, and responds to the power supply selection. InitializeControlArray has to run
' before Init_Form or either handler, because those methods reach every control through array
' indexes. Init_Form saves the four GT_ unit flags and sets them to 0, then sets defaults, ranges
' and model data. It next restores the flags and reapplies Tani_Change for each nonzero flag.
' mFrequencyCbo_Change writes the chosen frequency and power supply into globals, and recomputes
' the forms only while G_Start is -1.
Imports VB = Microsoft.VisualBasic
Partial Public Class Form2
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' WithEvents lets handlers bind to these fields; InitializeControlArray copies each one into
	''' the array slot given by the number in its name, so _Text1_15 becomes Text1(15).
	''' </summary>
	Public WithEvents _Label5_3 As System.Windows.Forms.Label
	Public WithEvents _Label13_17 As System.Windows.Forms.Label
	Public WithEvents _Label13_13 As System.Windows.Forms.Label
	Public WithEvents _optPreHeater_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optPreHeater_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Text1_15 As System.Windows.Forms.TextBox
	Public WithEvents _ctlGraphicSpin1_15 As ctlGraphicSpin.ctlGraphicSpin
	Public WithEvents _Text1_12 As System.Windows.Forms.TextBox
	Public WithEvents _ctlGraphicSpin1_12 As ctlGraphicSpin.ctlGraphicSpin
	Public WithEvents _Label17_9 As System.Windows.Forms.Label
	Public WithEvents _Label10_10 As System.Windows.Forms.Label
	Public WithEvents _Label13_23 As System.Windows.Forms.Label
	Public WithEvents _NoImage_1 As System.Windows.Forms.PictureBox
	Public WithEvents _Label13_21 As System.Windows.Forms.Label
	Public WithEvents _Label16_5 As System.Windows.Forms.Label
	Public WithEvents _Label13_14 As System.Windows.Forms.Label
	Public WithEvents _Label13_18 As System.Windows.Forms.Label
	Public WithEvents _Label13_22 As System.Windows.Forms.Label
	
	''' <summary>
	''' Reads and writes pass straight through to mvarShowDialog, with no checks.
	''' </summary>
	Public Property pShowDialog() As Boolean
		Get
			pShowDialog = mvarShowDialog
		End Get
		Set(ByVal Value As Boolean)
			mvarShowDialog = Value
		End Set
	End Property
	
	''' <summary>
	''' Slots set to Nothing stay empty: ctlGraphicSpin1 and Text1 at 3, 4, 7 and 10, Label14(3),
	''' Label16(3) and Label5(9). Code that reaches those indexes gets Nothing, so a loop over any
	''' of these arrays needs a Nothing check.
	''' </summary>
	Public Sub InitializeControlArray()
		Me.optRoomConditions(0) = Me._optRoomConditions_0
		Me.optRoomConditions(1) = Me._optRoomConditions_1
		Me.optPreHeater(0) = Me._optPreHeater_0
		Me.optPreHeater(1) = Me._optPreHeater_1
		Me.optInletHeater(0) = Me._optInletHeater_0
		Me.optInletHeater(1) = Me._optInletHeater_1
		Me.optAfterHeater(0) = Me._optAfterHeater_0
		Me.optAfterHeater(1) = Me._optAfterHeater_1
		Me.lblInOut(0) = Me._lblInOut_0
		Me.lblInOut(1) = Me._lblInOut_1
		Me.lblInOut(2) = Me._lblInOut_2
		Me.lblInOut(3) = Me._lblInOut_3
		Me.ctlGraphicSpin1(0) = Me._ctlGraphicSpin1_0
		Me.ctlGraphicSpin1(1) = Me._ctlGraphicSpin1_1
		Me.ctlGraphicSpin1(2) = Me._ctlGraphicSpin1_2
		' The empty ctlGraphicSpin1 slots (3, 4, 7, 10) match the empty Text1 slots, so each spin
		' index lines up with the text box of the same index.
		Me.ctlGraphicSpin1(3) = Nothing
		Me.ctlGraphicSpin1(4) = Nothing
		Me.ctlGraphicSpin1(5) = Me._ctlGraphicSpin1_5
		Me.ctlGraphicSpin1(6) = Me._ctlGraphicSpin1_6
		Me.ctlGraphicSpin1(7) = Nothing
		Me.ctlGraphicSpin1(8) = Me._ctlGraphicSpin1_8
		Me.ctlGraphicSpin1(9) = Me._ctlGraphicSpin1_9
		Me.ctlGraphicSpin1(10) = Nothing
		Me.ctlGraphicSpin1(11) = Me._ctlGraphicSpin1_11
		Me.ctlGraphicSpin1(12) = Me._ctlGraphicSpin1_12
		Me.ctlGraphicSpin1(13) = Me._ctlGraphicSpin1_13
		Me.ctlGraphicSpin1(14) = Me._ctlGraphicSpin1_14
		Me.ctlGraphicSpin1(15) = Me._ctlGraphicSpin1_15
		Me.ctlGraphicSpin1(16) = Me._ctlGraphicSpin1_16
		Me.ctlGraphicButton1(0) = Me._ctlGraphicButton1_0
		Me.ctlGraphicButton1(1) = Me._ctlGraphicButton1_1
		Me.ctlGraphicButton1(2) = Me._ctlGraphicButton1_2
		Me.ctlGraphicButton1(3) = Me._ctlGraphicButton1_3
		Me.Text1(0) = Me._Text1_0
		Me.Text1(1) = Me._Text1_1
		Me.Text1(2) = Me._Text1_2
		Me.Text1(3) = Nothing
		Me.Text1(4) = Nothing
		Me.Text1(5) = Me._Text1_5
		Me.Text1(6) = Me._Text1_6
		Me.Text1(7) = Nothing
		Me.Text1(8) = Me._Text1_8
		Me.Text1(9) = Me._Text1_9
		Me.Text1(10) = Nothing
		Me.Text1(11) = Me._Text1_11
		Me.Text1(12) = Me._Text1_12
		Me.Text1(13) = Me._Text1_13
		Me.Text1(14) = Me._Text1_14
		Me.Text1(15) = Me._Text1_15
		Me.Text1(16) = Me._Text1_16
		Me.NoImage(0) = Me._NoImage_0
		Me.NoImage(1) = Me._NoImage_1
		Me.NoImage(2) = Me._NoImage_2
		Me.NoImage(3) = Me._NoImage_3
		Me.NoImage(4) = Me._NoImage_4
		Me.NoImage(5) = Me._NoImage_5
		Me.NoImage(6) = Me._NoImage_6
		Me.MiralinImage(0) = Me._MiralinImage_0
		Me.MiralinImage(1) = Me._MiralinImage_1
		Me.Label6(0) = Me._Label6_0
		Me.Label6(1) = Me._Label6_1
		Me.Label6(2) = Me._Label6_2
		Me.Label6(3) = Me._Label6_3
		Me.Label6(4) = Me._Label6_4
		Me.Label6(5) = Me._Label6_5
		Me.Label6(6) = Me._Label6_6
		Me.Label6(7) = Me._Label6_7
		Me.Label6(8) = Me._Label6_8
		Me.Label6(9) = Me._Label6_9
		Me.Label6(10) = Me._Label6_10
		Me.Label6(11) = Me._Label6_11
		Me.Label6(12) = Me._Label6_12
		Me.Label6(13) = Me._Label6_13
		Me.Label6(14) = Me._Label6_14
		Me.Label6(15) = Me._Label6_15
		Me.Label6(16) = Me._Label6_16
		Me.Label6(17) = Me._Label6_17
		Me.Label6(18) = Me._Label6_18
		Me.Label6(19) = Me._Label6_19
		Me.Label6(20) = Me._Label6_20
		Me.Label6(21) = Me._Label6_21
		Me.Check1(0) = Me._Check1_0
		Me.Check1(1) = Me._Check1_1
		Me.Check1(2) = Me._Check1_2
		Me.Check1(3) = Me._Check1_3
		' Only slot 0 of Frequency is filled here.
		Me.Frequency(0) = Me._Frequency_0
		Me.Label1(0) = Me._Label1_0
		Me.Label1(1) = Me._Label1_1
		Me.Label1(2) = Me._Label1_2
		Me.Label1(3) = Me._Label1_3
		Me.Label1(4) = Me._Label1_4
		Me.Label10(0) = Me._Label10_0
		Me.Label10(1) = Me._Label10_1
		Me.Label10(2) = Me._Label10_2
		Me.Label10(3) = Me._Label10_3
		Me.Label10(4) = Me._Label10_4
		Me.Label10(5) = Me._Label10_5
		Me.Label10(6) = Me._Label10_6
		Me.Label10(7) = Me._Label10_7
		Me.Label10(8) = Me._Label10_8
		Me.Label10(9) = Me._Label10_9
		Me.Label10(10) = Me._Label10_10
		Me.Label10(11) = Me._Label10_11
		Me.Label11(0) = Me._Label11_0
		Me.Label11(1) = Me._Label11_1
		Me.Label11(2) = Me._Label11_2
		Me.Label11(3) = Me._Label11_3
		Me.Label11(4) = Me._Label11_4
		Me.Label11(5) = Me._Label11_5
		Me.Label13(0) = Me._Label13_0
		Me.Label13(1) = Me._Label13_1
		Me.Label13(2) = Me._Label13_2
		Me.Label13(3) = Me._Label13_3
		Me.Label13(4) = Me._Label13_4
		Me.Label13(5) = Me._Label13_5
		Me.Label13(6) = Me._Label13_6
		Me.Label13(7) = Me._Label13_7
		Me.Label13(8) = Me._Label13_8
		Me.Label13(9) = Me._Label13_9
		Me.Label13(10) = Me._Label13_10
		Me.Label13(11) = Me._Label13_11
		Me.Label13(12) = Me._Label13_12
		Me.Label13(13) = Me._Label13_13
		Me.Label13(14) = Me._Label13_14
		Me.Label13(15) = Me._Label13_15
		Me.Label13(16) = Me._Label13_16
		Me.Label13(17) = Me._Label13_17
		Me.Label13(18) = Me._Label13_18
		Me.Label13(19) = Me._Label13_19
		Me.Label13(20) = Me._Label13_20
		Me.Label13(21) = Me._Label13_21
		Me.Label13(22) = Me._Label13_22
		Me.Label13(23) = Me._Label13_23
		Me.Label13(24) = Me._Label13_24
		Me.Label14(0) = Me._Label14_0
		Me.Label14(1) = Me._Label14_1
		Me.Label14(2) = Me._Label14_2
		Me.Label14(3) = Nothing
		Me.Label14(4) = Me._Label14_4
		Me.Label15(0) = Me._Label15_0
		Me.Label15(1) = Me._Label15_1
		Me.Label15(2) = Me._Label15_2
		Me.Label15(3) = Me._Label15_3
		Me.Label15(4) = Me._Label15_4
		Me.Label15(5) = Me._Label15_5
		Me.Label16(0) = Me._Label16_0
		Me.Label16(1) = Me._Label16_1
		Me.Label16(2) = Me._Label16_2
		Me.Label16(3) = Nothing
		Me.Label16(4) = Me._Label16_4
		Me.Label16(5) = Me._Label16_5
		Me.Label16(6) = Me._Label16_6
		Me.Label17(0) = Me._Label17_0
		Me.Label17(1) = Me._Label17_1
		Me.Label17(2) = Me._Label17_2
		Me.Label17(3) = Me._Label17_3
		Me.Label17(4) = Me._Label17_4
		Me.Label17(5) = Me._Label17_5
		Me.Label17(6) = Me._Label17_6
		Me.Label17(7) = Me._Label17_7
		Me.Label17(8) = Me._Label17_8
		Me.Label17(9) = Me._Label17_9
		Me.Label17(10) = Me._Label17_10
		Me.Label19(0) = Me._Label19_0
		Me.Label19(1) = Me._Label19_1
		Me.Label19(2) = Me._Label19_2
		Me.Label19(3) = Me._Label19_3
		Me.Label19(4) = Me._Label19_4
		Me.Label19(5) = Me._Label19_5
		Me.Label20(0) = Me._Label20_0
		Me.Label20(1) = Me._Label20_1
		Me.Label20(2) = Me._Label20_2
		Me.Label20(3) = Me._Label20_3
		Me.Label20(4) = Me._Label20_4
		Me.Label20(5) = Me._Label20_5
		Me.Label21(0) = Me._Label21_0
		Me.Label21(1) = Me._Label21_1
		Me.Label21(2) = Me._Label21_2
		Me.Label22(0) = Me._Label22_0
		Me.Label22(1) = Me._Label22_1
		Me.Label22(2) = Me._Label22_2
		Me.Label22(3) = Me._Label22_3
		Me.Label23(0) = Me._Label23_0
		Me.Label23(1) = Me._Label23_1
		Me.Label23(2) = Me._Label23_2
		Me.Label30(0) = Me._Label30_0
		Me.Label30(1) = Me._Label30_1
		Me.Label30(2) = Me._Label30_2
		Me.Label30(3) = Me._Label30_3
		Me.Label30(4) = Me._Label30_4
		Me.Label5(0) = Me._Label5_0
		Me.Label5(1) = Me._Label5_1
		Me.Label5(2) = Me._Label5_2
		Me.Label5(3) = Me._Label5_3
		Me.Label5(4) = Me._Label5_4
		Me.Label5(5) = Me._Label5_5
		Me.Label5(6) = Me._Label5_6
		Me.Label5(7) = Me._Label5_7
		Me.Label5(8) = Me._Label5_8
		Me.Label5(9) = Nothing
		Me.Label5(10) = Me._Label5_10
	End Sub
	
	''' <summary>
	''' Sets up the form in a fixed order. Defaults and conversions run first with all unit flags at
	''' 0, and the saved flags are applied afterwards. The change markers are cleared last.
	''' </summary>
	Private Sub Init_Form()
		
		' These locals hold the four GT_ flags while they are zeroed, so the same values can be
		' written back near the end.
		Dim w_Temp As Short
		Dim w_Press As Short
		Dim w_Airflow As Short
		Dim w_Enthalpy As Short
		
		Dim i As Short
		
		Save.Enabled = False
		
		w_Temp = GT_Temperature
		w_Press = GT_Pressure
		w_Airflow = GT_Airflow
		w_Enthalpy = GT_Enthalpy
		
		' With every flag at 0, the defaults below and the first Tani_Change round all run in one
		' unit state. Any nonzero flag is reapplied later, with True as the third argument.
		GT_Temperature = 0
		GT_Pressure = 0
		GT_Airflow = 0
		GT_Enthalpy = 0
		
		optRoomConditions(0).Checked = True
		optPreHeater(0).Checked = True
		optAfterHeater(0).Checked = True
		
		' Each default is followed by mGraphicSpin_Change for the same index so that dependent
		' state updates. Index 2 gets a value but no change call.
		ctlGraphicSpin1(0).pValue = CStr(240)
		mGraphicSpin_Change((0))
		
		ctlGraphicSpin1(1).pValue = CStr(500)
		mGraphicSpin_Change((1))
		
		ctlGraphicSpin1(2).pValue = CStr(20)
		
		ctlGraphicSpin1(5).pValue = CStr(20)
		mGraphicSpin_Change((5))
		
		ctlGraphicSpin1(6).pValue = CStr(400)
		mGraphicSpin_Change((6))
		
		ctlGraphicSpin1(8).pValue = CStr(100)
		mGraphicSpin_Change((8))
		
		ctlGraphicSpin1(9).pValue = CStr(150)
		mGraphicSpin_Change((9))
		
		ctlGraphicSpin1(11).pValue = CStr(0)
		mGraphicSpin_Change((11))
		
		ctlGraphicSpin1(12).pValue = CStr(10)
		mGraphicSpin_Change((12))
		
		ctlGraphicSpin1(13).pValue = CStr(300)
		mGraphicSpin_Change((13))
		
		ctlGraphicSpin1(14).pValue = CStr(700)
		mGraphicSpin_Change((14))
		
		' Ranges are assigned after the defaults, and each default fits its range: index 0 is 240
		' within -400..500, index 11 is 0 within 0..10000, and index 14 is 700 within 0..1000.
		' Indexes 15 and 16 get ranges but no default here.
		ctlGraphicSpin1(0).pMin = CStr(-400)
		ctlGraphicSpin1(0).pMax = CStr(500)
		ctlGraphicSpin1(1).pMin = CStr(0)
		ctlGraphicSpin1(1).pMax = CStr(1000)
		ctlGraphicSpin1(2).pMin = CStr(1)
		ctlGraphicSpin1(2).pMax = CStr(500)
		
		ctlGraphicSpin1(5).pMin = CStr(1)
		' 32767 is the largest Short value, so indexes 5 and 6 are bounded only by the type.
		ctlGraphicSpin1(5).pMax = CStr(32767)
		ctlGraphicSpin1(6).pMin = CStr(1)
		ctlGraphicSpin1(6).pMax = CStr(32767)
		ctlGraphicSpin1(8).pMin = CStr(0)
		ctlGraphicSpin1(8).pMax = CStr(400)
		ctlGraphicSpin1(9).pMin = CStr(0)
		ctlGraphicSpin1(9).pMax = CStr(400)
		ctlGraphicSpin1(11).pMin = CStr(0)
		ctlGraphicSpin1(11).pMax = CStr(10000)
		ctlGraphicSpin1(12).pMin = CStr(0)
		ctlGraphicSpin1(12).pMax = CStr(10000)
		ctlGraphicSpin1(13).pMin = CStr(-400)
		ctlGraphicSpin1(13).pMax = CStr(500)
		ctlGraphicSpin1(14).pMin = CStr(0)
		ctlGraphicSpin1(14).pMax = CStr(1000)
		ctlGraphicSpin1(15).pMin = CStr(-400)
		ctlGraphicSpin1(15).pMax = CStr(500)
		ctlGraphicSpin1(16).pMin = CStr(-400)
		ctlGraphicSpin1(16).pMax = CStr(500)
		
		'* v*er140 19/Sep/2008 *
		If UBound(gtpPowerSupply) >= 1 Then
			' gtpPowerSupply(1) is read only when the array's upper bound is at least 1, which
			' avoids an index out of range on a shorter array.
			ctlFrequencyCbo.pText = gtpPowerSupply(1).strValue
		End If
		
		' Every NochCheck entry becomes 1. Model entries 0 through Model_Max inclusive also get
		' CheckFlg 1.
		For i = 0 To UBound(NochCheck)
			NochCheck(i) = 1
		Next 
		
		For i = 0 To Model_Max
			Model(i).CheckFlg = 1
		Next 
		
		Read_ModelIni(("Form1"))
		' 20160625 20160620
		Call mUnit_Data_Check()
		
		' * ver217 S *
		Change_Flg = -1
		' Change_Flg is set to -1 again before the second leave-event call, so that call also
		' starts from -1 whatever the first call left behind.
		TextBox1_LeaveEvent(Text1(0))
		Change_Flg = -1
		' * ver215 S *
		TextBox1_LeaveEvent(Text1(2))
		
		' Form4 is loaded before the conversions below run. Each Tani_Change call then passes
		' index 0 to 3 with both flags False, while every GT_ value is still 0.
		Form4.PerformLoad()
		Tani_Change((0), False, False)
		Tani_Change((1), False, False)
		Tani_Change((2), False, False)
		Tani_Change((3), False, False)
		
		' The saved flags are restored here. BK_Pressure and BK_Airflow are simply zeroed, because
		' they were never saved.
		GT_Temperature = w_Temp
		GT_Pressure = w_Press
		GT_Airflow = w_Airflow
		GT_Enthalpy = w_Enthalpy
		BK_Pressure = 0
		BK_Airflow = 0
		
		' The GT_ flags are Short, and VB treats any nonzero value as True; for example,
		' GT_Temperature = 2 calls Tani_Change(0, False, True).
		If GT_Temperature Then
			Tani_Change((0), False, True)
		End If
		
		If GT_Pressure Then
			Tani_Change((1), False, True)
		End If
		
		If GT_Airflow Then
			Tani_Change((2), False, True)
		End If
		
		If GT_Enthalpy Then
			' * ver0108
			Tani_Change((3), False, True)
		End If
		
		' * ver159 19/Jan/2012 *S
		If GT_Temperature Or GT_Pressure Or GT_Airflow Or GT_Enthalpy Then
			Form2_Change()
			Form2_Change2()
		End If
		' * ver159 19/Jan/2012 *E
		
		Read_SettingIni(("Form2"))
		
		' G_Change and Change_Flg are cleared only after every setup call, so whatever those calls
		' left in them is discarded.
		G_Change = 0
		
		' * ver217 S *
		Change_Flg = 0
	End Sub
	
	'* v*er140
	Private Sub ctlFrequencyCbo_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles ctlFrequencyCbo.Click
		' Layout of Panel1 is suspended while the recalculation runs, so the panel lays out once
		' when it resumes.
		Panel1.SuspendLayout()
		mFrequencyCbo_Change()
		Panel1.ResumeLayout()
	End Sub
	
	''' <summary>
	''' The selected list index is turned into both the frequency and the power supply value. Each
	''' is stored twice: once in its Def_ global and once in its G_Sele_ global.
	''' </summary>
	Public Sub mFrequencyCbo_Change()
		
		'周波数
		'UPGRADE_WARNING: データ型 Form2.cboFrequency_Click.Index の下限が 0 から 1 に変わりました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE26-0FB15E5AA3CE"'をクリックしてください。
		'UPGRADE_WARNING: オブジェクト ctlFrequencyCbo.pListIndex の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'をクリックしてください。
		Def_Hz = mGetSelectedHz((ctlFrequencyCbo.pListIndex))
		G_Sele_Frequency = Def_Hz
		'UPGRADE_WARNING: オブジェクト ctlFrequencyCbo.pListIndex の既定プロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'をクリックしてください。
		Def_PowerSupply = mGetSelectedPowerSuplly((ctlFrequencyCbo.pListIndex))
		G_Sele_PowerSupply = Def_PowerSupply
		
		' Recalculation happens only when G_Start is -1. G_Start is held at 0 during Select_Model,
		' so anything Select_Model triggers that comes back into this method skips the block
		' instead of recursing. G_Start is then set back to -1 before Form2_Change2, the Form3
		' update and Input_Check(12) run in that order.
		If G_Start = -1 Then
			Form2_Change()
			
			G_Start = 0
			Select_Model()
			G_Start = -1
			
			Form2_Change2()
			
			' * ver216 S*
			Form3_Change(Form3)
			' * ver216 E*
			
			Input_Check((12))
		End If
	End Sub
End Class
