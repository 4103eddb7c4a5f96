' Event handlers for Form2's input boxes, option buttons, check boxes and menu items. Each box in
' the Text1 array pairs with the ctlGraphicSpin1 control of the same index, and the option buttons
' decide which box of each pair can be edited. Typing sets Change_Flg. Leaving a box then tidies
' its text, clamps related values, copies the value into the matching spin control and reruns the
' recalculation chain: Form2_Change, Select_Model, Form2_Change2 and Form3_Change. G_Start is
' cleared around Select_Model so that handlers which check it skip their own recalculation while a
' model is being chosen. The menu handlers open dialogs or save the current data to a .los file
' through Win_API.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region "構造体"
    ''' <summary>
    ''' VBFixedString(20) makes VB file functions read and write ModelName as exactly 20 characters.
    ''' CheckFlg is a Short flag stored next to it.
    ''' </summary>
    Public Structure I_O_Model
        Dim CheckFlg As Short
        <VBFixedString(20)> Dim ModelName As String
    End Structure

#End Region

    ''' <summary>
    ''' Runs for both buttons, but acts only for the one that becomes checked. It first shows or
    ''' hides the heater controls. If the heater is present, it copies the pre-heater and
    ''' after-heater enabling and refreshes box 12. If the heater is absent, it forces both type
    ''' options to their first choice, zeroes boxes 11 and 12 through the leave logic so the zeros
    ''' feed the recalculation, and disables both pairs.
    ''' </summary>
    Private Sub optInletHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optInletHeater_1.CheckedChanged, _optInletHeater_0.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so this guard runs the body
        ' once per switch; eventSender is Object, so Checked is read late-bound.
        If eventSender.Checked Then

            Dim Index As Integer = G_Cah.GetIndex(optInletHeater, eventSender)
            ' A negative index means the sender is not part of the optInletHeater array, so
            ' nothing is changed.
            If Index < 0 Then Exit Sub
            Dim i As Short

            Call ChangeHeaterVisible()

            Select Case True
                Case optInletHeater(0).Checked  '室外暖房機器あり
                    Select Case True
                        Case optPreHeater(0).Checked '設置タイプ"吸い込みもどり外気"選択

                            ' Changing the inlet option does not raise
                            ' optPreHeater_CheckedChanged, so this enabling is repeated here to
                            ' match the current pre-heater choice.
                            Text1(12).Enabled = True
                            Text1(15).Enabled = False

                            ctlGraphicSpin1(12).Enabled = True
                            ctlGraphicSpin1(15).Enabled = False

                        Case optPreHeater(1).Checked '設置タイプ"吸い込み外気"選択

                            Text1(12).Enabled = False
                            Text1(15).Enabled = True

                            ctlGraphicSpin1(12).Enabled = False
                            ctlGraphicSpin1(15).Enabled = True

                    End Select

                    ' TextBox1_LeaveEvent does real work only while Change_Flg is True, so this
                    ' refresh of box 12 recalculates only when an edit is pending.
                    Input_Check(12)
                    TextBox1_LeaveEvent(Text1(12))
                    Select Case True
                        Case optAfterHeater(0).Checked  '設置タイプ"吹き出しもどり外気"選択

                            Text1(11).Enabled = True
                            Text1(16).Enabled = False

                            ctlGraphicSpin1(11).Enabled = True
                            ctlGraphicSpin1(16).Enabled = False

                        Case optAfterHeater(1).Checked  '設置タイプ"吹き出し外気"選択

                            Text1(11).Enabled = False
                            Text1(16).Enabled = True

                            ctlGraphicSpin1(11).Enabled = False
                            ctlGraphicSpin1(16).Enabled = True
                    End Select

                    ' The two MiralinImage pictures are swapped, and the NoImage pictures are
                    ' shown or hidden in opposite sets for the heater-present and heater-absent
                    ' cases.
                    MiralinImage(0).Visible = True
                    MiralinImage(1).Visible = False


                    NoImage(1).Visible = True
                    NoImage(4).Visible = True

                    NoImage(2).Visible = True
                    NoImage(3).Visible = True

                    NoImage(5).Visible = False
                    NoImage(6).Visible = False

                Case optInletHeater(1).Checked  '室外暖房機器なし
                    '暖房の吸込タイプを吸込もどり外気にする
                    optPreHeater(0).Checked = True
                    ' When the text really changes, setting "0" raises Text1_TextChanged, which
                    ' sets Change_Flg, so the next call recalculates with zero. If the box already
                    ' held "0", no change is pending and the call does nothing.
                    Text1(12).Text = "0"
                    TextBox1_LeaveEvent(Text1(12))
                    Text1(12).Enabled = False
                    Text1(15).Enabled = False

                    ctlGraphicSpin1(12).Enabled = False
                    ctlGraphicSpin1(15).Enabled = False

                    '暖房の吹出タイプを吹出もどり外気にする
                    optAfterHeater(0).Checked = True
                    Text1(11).Text = "0"
                    TextBox1_LeaveEvent(Text1(11))
                    Text1(11).Enabled = False
                    Text1(16).Enabled = False

                    ctlGraphicSpin1(11).Enabled = False
                    ctlGraphicSpin1(16).Enabled = False


                    MiralinImage(0).Visible = False
                    MiralinImage(1).Visible = True


                    NoImage(1).Visible = False
                    NoImage(4).Visible = False

                    NoImage(2).Visible = False
                    NoImage(3).Visible = False

                    NoImage(5).Visible = True
                    NoImage(6).Visible = True

            End Select

            ' Brings the lblInOut labels in front of the pictures whose visibility was just
            ' changed, so the labels stay readable.
            For i = lblInOut.GetLowerBound(0) To lblInOut.GetUpperBound(0)
                lblInOut(i).BringToFront()
            Next

        End If
    End Sub

    ''' <summary>
    ''' Enables exactly one box of the pair 12/15, with its spin control, according to the chosen
    ''' pre-heater type. Panel layout is suspended while the Enabled flags change.
    ''' </summary>
    Private Sub optPreHeater_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optPreHeater_0.CheckedChanged, _optPreHeater_1.CheckedChanged
        Panel1.SuspendLayout()
        If eventSender.Checked Then

            Dim Index_i As Integer = G_Cah.GetIndex(optPreHeater, eventSender)
            If Index_i < 0 Then Exit Sub
            Select Case True
                Case optPreHeater(0).Checked '設置タイプ"吸い込みもどり外気"選択

                    Text1(12).Enabled = True
                    Text1(15).Enabled = False

                    ctlGraphicSpin1(12).Enabled = True
                    ctlGraphicSpin1(15).Enabled = False

                Case optPreHeater(1).Checked '設置タイプ"吸い込み外気"選択

                    Text1(12).Enabled = False
                    Text1(15).Enabled = True

                    ctlGraphicSpin1(12).Enabled = False
                    ctlGraphicSpin1(15).Enabled = True

            End Select

        End If
        Panel1.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Option 0 makes boxes 2 and 5 editable and box 6 read-only, because the leave logic computes
    ''' box 6 as their product. Option 1 lets box 6 be entered directly. While G_Start is set,
    ''' choosing option 0 forces a change and reruns the leave logic on box 2, so box 6 is
    ''' recomputed at once.
    ''' </summary>
    Private Sub optRoomConditions_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optRoomConditions_0.CheckedChanged, _optRoomConditions_1.CheckedChanged
        Panel1.SuspendLayout()
        If eventSender.Checked Then

            Dim Index As Integer = G_Cah.GetIndex(optRoomConditions, eventSender)
            If Index < 0 Then Exit Sub
            Select Case True
                Case optRoomConditions(0).Checked
                    Text1(2).Enabled = True
                    Text1(5).Enabled = True
                    Text1(6).Enabled = False

                    ctlGraphicSpin1(2).Enabled = True
                    ctlGraphicSpin1(5).Enabled = True
                    ctlGraphicSpin1(6).Enabled = False


                    If G_Start Then
                        Change_Flg = True
                        TextBox1_LeaveEvent(Text1(2))
                    End If
                Case optRoomConditions(1).Checked
                    Text1(2).Enabled = False
                    Text1(5).Enabled = False
                    Text1(6).Enabled = True

                    ctlGraphicSpin1(2).Enabled = False
                    ctlGraphicSpin1(5).Enabled = False

                    ctlGraphicSpin1(6).Enabled = True
            End Select

        End If
        Panel1.ResumeLayout()
    End Sub


    Public Sub Price_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Price.Click
        'ShowDialog()に変更しないとフォームを閉じた時にForm2に戻ることができない。

        Form7.ShowDialog()

    End Sub

    Public Sub Print_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Print_Renamed.Click
        ' Printing reuses the first graphic button's click handler, passing Nothing as the event
        ' arguments.
        ctlGraphicButton1_Click(ctlGraphicButton1(0), Nothing)
    End Sub

    Public Sub Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Save.Click
        ' * => *.los に変換して保存する
        Dim Filename_Check As String

        Filename_Check = Trim(Win_API.m_strFileName)
        ' Trim turns Nothing into an empty string, and VB compares an empty string equal to
        ' Nothing, so with no current file name nothing is saved.
        If Filename_Check = Nothing Then Exit Sub

        Filename_Check = Win_API.Get_FileName(Filename_Check, 3) & "los"
        Data_Save(Filename_Check)

    End Sub


    ''' <summary>
    ''' Sets Win_API's filter, default-extension field and flags, and shows dialog type 2. It
    ''' rebuilds the chosen name with a "los" ending, asks before overwriting an existing file, and
    ''' saves.
    ''' </summary>
    Public Sub Saveas_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Saveas.Click
        Win_API.m_strFilter = "Miralinﾌｧｲﾙ (*.los)|*.los|全てのﾌｧｲﾙ (*.*)|*.*"
        Win_API.m_strDefaultExt = My.Application.Info.DirectoryPath
        Win_API.m_lngFlags = 4100
        Dim Filename_Check As String, MB_ret As Short

        Win_API.ShowFileDialog(2)
        ' DoEvents lets the form process pending messages, such as repaints, after the dialog
        ' closes and before the save starts.
        System.Windows.Forms.Application.DoEvents()
        'FileNameには拡張子付きのファイル名が入る

        Filename_Check = Trim(Win_API.m_strFileName)
        If Filename_Check = Nothing Then
            Exit Sub
        End If
        Filename_Check = Win_API.Get_FileName(Filename_Check, 3) & "los"

        MB_ret = MsgBoxResult.Ok
        ' Dir returns an empty string when the file is absent, so MB_ret keeps MsgBoxResult.Ok,
        ' and the save goes ahead without asking.
        If Dir(Filename_Check) <> Nothing Then
            MB_ret = MsgBox("Confirm File Overwite", MsgBoxStyle.OkCancel)
        End If
        If MB_ret <> MsgBoxResult.Ok Then Exit Sub


        Data_Save(Filename_Check)

        ' Enables the plain Save command after a successful save, so later saves reuse the name
        ' held in Win_API.m_strFileName.
        Save.Enabled = True

    End Sub

    ''' <summary>
    ''' Any edit marks the form as changed. Change_Flg is consumed and cleared by
    ''' TextBox1_LeaveEvent, and G_Change is set alongside it.
    ''' </summary>
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_16.TextChanged, _Text1_11.TextChanged, _Text1_6.TextChanged, _Text1_5.TextChanged, _Text1_2.TextChanged, _Text1_8.TextChanged, _Text1_1.TextChanged, _Text1_0.TextChanged, _Text1_9.TextChanged, _Text1_14.TextChanged, _Text1_13.TextChanged, _Text1_15.TextChanged, _Text1_12.TextChanged
        Dim Index As Integer = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        Change_Flg = True
        G_Change = True
    End Sub

    ''' <summary>
    ''' Enter moves focus forward in tab order, except in boxes 11 and 16, where it jumps to
    ''' ctlFrequencyCbo instead.
    ''' </summary>
    Private Sub Text1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _Text1_16.KeyDown, _Text1_11.KeyDown, _Text1_6.KeyDown, _Text1_5.KeyDown, _Text1_2.KeyDown, _Text1_8.KeyDown, _Text1_1.KeyDown, _Text1_0.KeyDown, _Text1_9.KeyDown, _Text1_14.KeyDown, _Text1_13.KeyDown, _Text1_15.KeyDown, _Text1_12.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        Dim Index As Integer = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Select Case Index
                Case 11, 16

                Case Else
                    Me.SelectNextControl(Text1(Index), True, True, True, True)
                    Exit Sub

            End Select

            ctlFrequencyCbo.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Filters keystrokes by box index. Boxes 0, 5, 10 and 13 accept digits, one decimal symbol and
    ''' a minus key that flips the sign. Boxes 1 and 14 accept digits and one decimal symbol. All
    ''' other boxes accept digits and Backspace only. A rejected key is turned into 0 and marked
    ''' handled.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _Text1_16.KeyPress, _Text1_11.KeyPress, _Text1_6.KeyPress, _Text1_5.KeyPress, _Text1_2.KeyPress, _Text1_8.KeyPress, _Text1_1.KeyPress, _Text1_0.KeyPress, _Text1_9.KeyPress, _Text1_14.KeyPress, _Text1_13.KeyPress, _Text1_15.KeyPress, _Text1_12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Integer = G_Cah.GetIndex(Text1, eventSender)
        Dim MyCheck As Short
        If Index < 0 Then Exit Sub

        ' Keys.Enter has value 13, the same as the carriage-return character, so Enter is
        ' swallowed here rather than typed.
        If KeyAscii = System.Windows.Forms.Keys.Enter Then KeyAscii = 0
        Select Case Index

            Case 0, 5, 10, 13
                If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> Asc(G_Decimal_Sinbol) And KeyAscii <> 45 Then  '小数点、-記号以外はエラー
                    ' Keys.Back has value 8, the Backspace character, so Backspace still reaches
                    ' the box while other rejected keys are dropped.
                    If KeyAscii <> System.Windows.Forms.Keys.Back Then KeyAscii = 0
                Else
                    '2000.02.18 追加ここから
                    MyCheck = InStr(Text1(Index).Text, G_Decimal_Sinbol)
                    ' InStr returns 0 when the decimal symbol is absent, so a second decimal
                    ' symbol is rejected.
                    If (MyCheck <> 0) AndAlso (KeyAscii = Asc(G_Decimal_Sinbol)) Then KeyAscii = 0
                    ' Minus is never typed into the box; it negates the current value instead.
                    ' Example: "2.5" becomes "-2.5", and the selection then starts after the sign
                    ' and covers "2.5". Pressing minus again gives "2.5" with all the text
                    ' selected.
                    If KeyAscii = 45 Then
                        If Trim(Text1(Index).Text) <> Nothing Then

                            Text1(Index).Text = (Converter2.mToDouble(Text1(Index).Text) * -1).ToString

                            If Converter2.mToDouble(Text1(Index).Text) > 0 Then
                                Text1(Index).SelectionStart = 0
                                Text1(Index).SelectionLength = Len(Text1(Index).Text)
                            Else
                                Text1(Index).SelectionStart = 1
                                Text1(Index).SelectionLength = Len(Text1(Index).Text) - 1

                            End If
                        End If
                        KeyAscii = 0
                    End If

                    '2000.02.18 追加ここまで
                End If
            Case 1, 14
                If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> Asc(G_Decimal_Sinbol) Then  '小数点以外はエラー
                    If KeyAscii <> System.Windows.Forms.Keys.Back Then KeyAscii = 0
                Else
                    MyCheck = InStr(Text1(Index).Text, G_Decimal_Sinbol)
                    If (MyCheck <> 0) AndAlso (KeyAscii = Asc(G_Decimal_Sinbol)) Then KeyAscii = 0
                End If
            Case Else
                ' This branch has no decimal or minus exception, so these boxes take whole numbers
                ' only.
                If (KeyAscii < 48 Or KeyAscii > 57) And KeyAscii <> System.Windows.Forms.Keys.Back Then KeyAscii = 0
        End Select

        ' Chr(0) together with Handled = True drops the key, while an accepted key passes through
        ' unchanged.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventArgs.Handled = True


    End Sub

    ''' <summary>
    ''' Highlights the box with QBColor(10), light green, and selects all of its text, so typing
    ''' replaces the old value.
    ''' </summary>
    Private Sub Text1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_16.Enter, _Text1_11.Enter, _Text1_6.Enter, _Text1_5.Enter, _Text1_2.Enter, _Text1_8.Enter, _Text1_1.Enter, _Text1_0.Enter, _Text1_9.Enter, _Text1_14.Enter, _Text1_13.Enter, _Text1_15.Enter, _Text1_12.Enter
        Dim Index As Integer = G_Cah.GetIndex(Text1, eventSender)
        If Index < 0 Then Exit Sub

        Text1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))
        Text1(Index).SelectionStart = 0
        Text1(Index).SelectionLength = Len(Text1(Index).Text)
    End Sub

    Private Sub Text1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_16.Leave, _Text1_11.Leave, _Text1_6.Leave, _Text1_5.Leave, _Text1_2.Leave, _Text1_8.Leave, _Text1_1.Leave, _Text1_0.Leave, _Text1_9.Leave, _Text1_14.Leave, _Text1_13.Leave, _Text1_15.Leave, _Text1_12.Leave
        Call TextBox1_LeaveEvent(eventSender)

    End Sub
    ''' <summary>
    ''' Shared by the Leave event and by the code above. It restores the white QBColor(15)
    ''' background and, only while Change_Flg is set, normalises the text, applies limits, updates
    ''' the spin control and runs the recalculation chain before clearing the flag.
    ''' </summary>
    Private Sub TextBox1_LeaveEvent(eventSender As Object)
        Dim Index As Integer = G_Cah.GetIndex(Text1, eventSender)
        Dim Temp_Code As Integer
        If Index < 0 Then Exit Sub

        Text1(Index).BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(15))

        If Change_Flg Then
            ' An emptied box is treated as zero, so the conversions below always get a number.
            If Trim(Text1(Index).Text) = Nothing Then
                Text1(Index).Text = "0"
            End If

            Call Input_Check(Index)
            Select Case Index

                ' Rounds to one decimal, away from zero, because Fix truncates toward zero.
                ' Example: 2.46 gives Fix(25.1)/10 = 2.5, and -2.46 gives Fix(-25.1)/10 = -2.5.
                Case 0, 10, 13
                    If Converter2.mToDouble(Text1(Index).Text) > 0 Then
                        Text1(Index).Text = (Fix(Converter2.mToDouble(Text1(Index).Text) * 10 + 0.5) / 10).ToString
                    Else
                        Text1(Index).Text = (Fix(Converter2.mToDouble(Text1(Index).Text) * 10 - 0.5) / 10).ToString
                    End If
            End Select


            Select Case Index
                ' When box 6 is derived, the product of boxes 2 and 5 is capped by a limit chosen
                ' from GT_Airflow. The Temp_Code limit stays 0 for any GT_Airflow value other than
                ' 0, 1 or 2. Only the box being left is reduced.
                Case 2 To 7
                    Select Case True
                        Case optRoomConditions(0).Checked
                            Select Case GT_Airflow
                                Case 0
                                    Temp_Code = 32767
                                Case 1
                                    Temp_Code = 9102
                                Case 2
                                    Temp_Code = 19278
                            End Select

                            ' Example with GT_Airflow = 1: box 5 = 10 and box 2 = 1000 give 10000,
                            ' which exceeds 9102. Box 2 becomes Fix(910.2) = 910, and box 6
                            ' becomes "9100".
                            If CDbl(Val(Text1(2).Text)) * CDbl(Val(Text1(5).Text)) > Temp_Code Then
                                If Index = 2 Then
                                    Text1(2).Text = (Fix(Temp_Code / CDbl(Val(Text1(5).Text)))).ToString
                                ElseIf Index = 5 Then
                                    Text1(5).Text = (Fix(Temp_Code / CDbl(Val(Text1(2).Text)))).ToString
                                End If
                            End If

                            ' The format "#####0" writes the product as a whole number, and the
                            ' spin control for box 6 gets the same value.
                            Text1(6).Text = (CDbl(Val(Text1(2).Text)) * CDbl(Val(Text1(5).Text))).ToString("#####0")
                            ctlGraphicSpin1(6).pValue = Converter2.mToDouble(Text1(6).Text)


                        Case optRoomConditions(1).Checked

                    End Select

                    ' For any edit of boxes 2 to 7, box 12 is capped using the value from box 6.
                    ' Example: if Airflow_Restore returns 100, the cap is Fix(100 * 1.2 * 0.24 *
                    ' 20 / 860 * 1000) = Fix(669.77) = 669.
                    If Converter2.mToDouble(Text1(12).Text) > Fix(Airflow_Restore(Converter2.mToDouble(Text1(6).Text)) * 1.2 * 0.24 * 20 / 860 * 1000) Then
                        Text1(12).Text = (Fix(Airflow_Restore(Converter2.mToDouble(Text1(6).Text)) * 1.2 * 0.24 * 20 / 860 * 1000)).ToString
                    End If

            End Select

            ' Spin controls hold scaled values. Boxes 0, 1, 3, 10, 13, 14, 15 and 16 are
            ' multiplied by 10; boxes 11 and 12 are divided by 10; boxes 8 and 9 are multiplied by
            ' 100 only when GT_Pressure is 2. Example: "2.5" in box 0 gives 25, and "670" in box
            ' 12 gives 67.
            If Index = 0 Or Index = 1 Or Index = 3 Or Index = 10 Or Index = 13 Or Index = 14 Then
                ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) * 10
            ElseIf Index = 11 Or Index = 12 Then
                ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) / 10
            ElseIf (Index = 8 Or Index = 9) And GT_Pressure = 2 Then
                ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) * 100
            ElseIf Index = 15 Or Index = 16 Then
                ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text) * 10
            Else
                ' A box showing "N/A" has no number, so the spin control takes the value kept in
                ' the box's Tag instead.
                If Text1(Index).Text = "N/A" Then
                    ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Tag)
                Else
                    ctlGraphicSpin1(Index).pValue = Converter2.mToDouble(Text1(Index).Text)
                End If
            End If

            ' Recalculation order: Form2_Change first, then model selection for boxes 2 to 9, then
            ' Form2_Change2 and Form3_Change. Clearing G_Start makes the G_Start-guarded handlers
            ' skip their own recalculation while Select_Model changes controls.
            Call Form2_Change()

            If (Index >= 2 And Index <= 9) Then
                G_Start = 0
                Call Select_Model()
                G_Start = True

            End If
            Call Form2_Change2()
            Call Module1.Form3_Change(Form3)

            ' Box 12 is checked again after every edit, because its cap can depend on other boxes.
            ' Clearing Change_Flg means leaving a box without editing it does nothing.
            Call Input_Check(12)
            Change_Flg = False

        End If

    End Sub

    Public Sub Units_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Units.Click
        Form4.ShowDialog()
    End Sub

    Public Sub Version_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Version.Click
        Call Disp_Version()
    End Sub

    ''' <summary>
    ''' Counts checked boxes among indexes 0 to UBound(gstrSelectedNotch). With two or more checked,
    ''' all are enabled. With only one checked, that box is disabled so it cannot be unchecked.
    ''' Example: uncheck one of two, and the remaining one locks. While G_Start is set, defaults and
    ''' unit data are refreshed and the model is reselected.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Check1_0.CheckStateChanged, _Check1_1.CheckStateChanged, _Check1_2.CheckStateChanged, _Check1_3.CheckStateChanged
        Dim Index As Integer = G_Cah.GetIndex(Check1, eventSender)
        Dim check1_flg As Short = 0
        Dim i As Short

        If Index < 0 Then Exit Sub
        For i = 0 To UBound(gstrSelectedNotch)
            If Check1(i).CheckState = System.Windows.Forms.CheckState.Checked Then
                check1_flg = check1_flg + 1
            End If
        Next
        If check1_flg > 1 Then
            For i = 0 To UBound(gstrSelectedNotch)
                Check1(i).Enabled = True
            Next
        Else
            For i = 0 To UBound(gstrSelectedNotch)
                If Check1(i).CheckState = System.Windows.Forms.CheckState.Checked Then
                    Check1(i).Enabled = False
                End If
            Next
        End If
        If G_Start Then

            Call Set_Setting_DEF()
            Call mUnit_Data_Check()

            G_Start = 0
            Call Select_Model()
            G_Start = True
            Call Form2_Change2()

            Call Module1.Form3_Change(Form3)
        End If

    End Sub

    ''' <summary>
    ''' Shows or hides every control of both heater panels with one flag taken from optInletHeater.
    ''' If neither option is checked, the flag stays False and the controls are hidden.
    ''' </summary>
    Private Sub ChangeHeaterVisible()
        Dim blnFlg As Boolean

        Select Case True
            Case optInletHeater(0).Checked
                blnFlg = True
            Case optInletHeater(1).Checked
                blnFlg = False
        End Select

        '設置状態
        pnlOutdoorAir.Visible = blnFlg
        Label13(17).Visible = blnFlg    '位置を表示するLabelー室外->室内
        Label13(18).Visible = blnFlg
        Text1(12).Visible = blnFlg
        ctlGraphicSpin1(12).Visible = blnFlg
        Label13(13).Visible = blnFlg    '位置を表示するLabelー室内->室外
        Label13(14).Visible = blnFlg
        Text1(15).Visible = blnFlg
        ctlGraphicSpin1(15).Visible = blnFlg

        Label13(21).Visible = blnFlg    '-->の表示Label
        Label13(22).Visible = blnFlg
        Label16(5).Visible = blnFlg     '名称Label
        Label13(23).Visible = blnFlg    '単位
        Label10(10).Visible = blnFlg    '重さを表示するLabel
        Label17(9).Visible = blnFlg     '価格を表示するLabel

        pnlSupplyAir.Visible = blnFlg
        Label13(19).Visible = blnFlg    '位置を表示するLabelー室内->室外
        Label13(20).Visible = blnFlg
        Text1(11).Visible = blnFlg
        ctlGraphicSpin1(11).Visible = blnFlg
        Label13(15).Visible = blnFlg    '位置を表示するLabelー室外->室内
        Label13(16).Visible = blnFlg
        Text1(16).Visible = blnFlg
        ctlGraphicSpin1(16).Visible = blnFlg

        Label6(20).Visible = blnFlg     '-->の表示Label
        Label6(21).Visible = blnFlg
        Label16(6).Visible = blnFlg     '名称Label
        Label13(24).Visible = blnFlg    '単位
        Label10(11).Visible = blnFlg    '重さを表示するLabel
        Label17(10).Visible = blnFlg     '価格を表示するLabel
    End Sub

    ''' <summary>
    ''' Public entry that runs Form2_Load directly, passing Me as the sender and Nothing as the
    ''' event arguments.
    ''' </summary>
    Public Sub PerformLoad()
        Form2_Load(Me, Nothing)
    End Sub

End Class
