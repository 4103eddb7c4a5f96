' Edits a price table whose rows are Price_Data entries 1 to Model_Max, while Price_Data(0) holds
' form-wide settings: the currency symbol, a flag, two check states and two percentages. Thirteen
' rows of boxes show the entries starting at VScroll4.Value + 1, with a base price column (Text1)
' and two derived columns (Text2, Text3). While a derived column's check box is set, Default_Price
' fills it from the base price times that column's percent (Text4). Each box writes its value back
' to Price_Data when focus leaves it, and Change_Flg stops the base-price write-back when nothing
' was typed. Form7_Load must fill the control arrays before Init_From, and either button then
' closes the form after calling Save_Price_Data or Init_Price_Data.
Partial Public Class Form7

    ' ÌßÑÄ‚³ÌÝÄÞÏ³½Ì×¸Û
    Private Orn_Height As Double        ' ÌßÑÄ‚Ì³­Ä±¸
    Private Orn_Width As Double         ' ÌßÑÄ‚Ì³¸Þ
    Private Orn_HReet As Double         ' ÌßÑÄ‚³Á®ÝÀÞ(Ê²°)±ÀÌª¸ÊÃÞ
    Private Orn_WReet As Double         ' ÌßÑÄ‚³Á®ÝÀÞ(Ý¸)±ÀÌª¸ÊÃÞ
    Private Orn_FReet As Double         ' ÌßÑÄ‚ÌÌª¸ÊÃÞ
    Private Ctrl_Left(200) As Double
    Private Ctrl_Top(200) As Double
    Private Ctrl_Width(200) As Double
    Private Ctrl_Height(200) As Double
    Private Ctrl_Size(200) As Double    'ÌÝÄÞÏ³³¸Þ°

    'Control.s Array
    Public Command1(1) As Button _
                  , Check2(1) As CheckBox _
                  , Label2(4) As Label _
                  , Label3(1) As Label _
                  , Label4(12) As Label _
                  , Label5(1) As Label _
                  , Label7(1) As Label _
                  , Shape3(1) As Label _
                  , Text1(12) As TextBox _
                  , Text2(12) As TextBox _
                  , Text3(12) As TextBox _
                  , Text4(1) As NumericUpDown

    Dim Maxflg As Short
    ''' <summary>
    ''' Set to -1 by any text change in a base-price box and cleared by Text1_Leave after it stores
    ''' the value, and by Init_From; Text1_Leave only writes back and recomputes while it is
    ''' non-zero.
    ''' </summary>
    Dim Change_Flg As Short

    'Control  ContainerÌßÑÄ‚Ì‚ÅÌÝÄÞÏ³Ì×¸Û¸¼Þ
    Sub InitializeControlArray()

        ' Every handler finds its sender's row through these arrays and Init_From reads them, so
        ' this must run before either; Form7_Load calls it first.
        Text4(0) = NumericUpDown1
        Text4(1) = NumericUpDown2

        Text3(0) = _Text3_0
        Text3(1) = _Text3_1
        Text3(2) = _Text3_2
        Text3(3) = _Text3_3
        Text3(4) = _Text3_4
        Text3(5) = _Text3_5
        Text3(6) = _Text3_6
        Text3(7) = _Text3_7
        Text3(8) = _Text3_8
        Text3(9) = _Text3_9
        Text3(10) = _Text3_10
        Text3(11) = _Text3_11
        Text3(12) = _Text3_12

        Text2(0) = _Text2_0
        Text2(1) = _Text2_1
        Text2(2) = _Text2_2
        Text2(3) = _Text2_3
        Text2(4) = _Text2_4
        Text2(5) = _Text2_5
        Text2(6) = _Text2_6
        Text2(7) = _Text2_7
        Text2(8) = _Text2_8
        Text2(9) = _Text2_9
        Text2(10) = _Text2_10
        Text2(11) = _Text2_11
        Text2(12) = _Text2_12

        Text1(0) = _Text1_0
        Text1(1) = _Text1_1
        Text1(2) = _Text1_2
        Text1(3) = _Text1_3
        Text1(4) = _Text1_4
        Text1(5) = _Text1_5
        Text1(6) = _Text1_6
        Text1(7) = _Text1_7
        Text1(8) = _Text1_8
        Text1(9) = _Text1_9
        Text1(10) = _Text1_10
        Text1(11) = _Text1_11
        Text1(12) = _Text1_12

        Shape3(0) = _Shape3_0
        Shape3(1) = _Shape3_1

        Label7(0) = _Label7_0
        Label7(1) = _Label7_1

        Label5(0) = _Label5_0
        Label5(1) = _Label5_1

        Label4(0) = _Label4_0
        Label4(1) = _Label4_1
        Label4(2) = _Label4_2
        Label4(3) = _Label4_3
        Label4(4) = _Label4_4
        Label4(5) = _Label4_5
        Label4(6) = _Label4_6
        Label4(7) = _Label4_7
        Label4(8) = _Label4_8
        Label4(9) = _Label4_9
        Label4(10) = _Label4_10
        Label4(11) = _Label4_11
        Label4(12) = _Label4_12

        Label3(0) = _Label3_0
        Label3(1) = _Label3_1

        Label2(0) = _Label2_0
        Label2(1) = _Label2_1
        Label2(2) = _Label2_2
        Label2(3) = _Label2_3
        Label2(4) = _Label2_4

        Command1(0) = _Command1_0
        Command1(1) = _Command1_1

        Check2(0) = _Check2_0
        Check2(1) = _Check2_1

    End Sub

    'ÃÌÙÄÏÀ²ÝÃÞÝÀÝÌÞ¯ÁªÌßÑÄ‚Ì°½Ä²ÌÞ²Ý¸ÞÌßÒ²Æ
    Private Sub Default_Price(ByRef Index As Short)
        ' For the column picked by Index (0 for Text2/Price1, 1 for Text3/Price2), recomputes
        ' every model from its base price and refreshes the visible boxes, but only while that
        ' column's check box is set; otherwise the stored values are left as they are.
        Dim i As Short
        Dim j As Short

        'Ú¯ÌÞª¸Ý¾²ÆÏ¸Þ¸¼ÞÁª°Ý·
        If Check2(Index).CheckState = System.Windows.Forms.CheckState.Checked Then
            For i = 1 To Model_Max
                If Index = 0 Then
                    ' The expression equals Fix(x + 0.05), so it truncates unless the fraction is
                    ' at least .95: with Price 1234 and 85 percent, x is 1048.9 and the result is
                    ' 1048, while an x of 9.95 becomes 10.
                    Price_Data(i).Price1 = Fix(((Price_Data(i).Price * (Price_Data(0).Def1_Percent / 100)) * 10 + 0.5) / 10)
                ElseIf Index = 1 Then
                    Price_Data(i).Price2 = Fix(((Price_Data(i).Price * (Price_Data(0).Def2_Percent / 100)) * 10 + 0.5) / 10)
                End If
            Next i
            ' Only the 13 visible rows are refreshed; row i shows entry i + scroll value + 1, and
            ' the loop stops once that passes Model_Max, e.g. with Model_Max 20 and scroll value
            ' 10 only rows 0 to 9 are written.
            j = VScroll4.Value
            i = 0
            Do
                If (i + j) + 1 > Model_Max Then Exit Do
                If Index = 0 Then
                    Text2(i).Text = Price_Data((i + j) + 1).Price1.ToString
                ElseIf Index = 1 Then
                    Text3(i).Text = Price_Data((i + j) + 1).Price2.ToString
                End If
                i = i + 1
            Loop While i <= 12
        End If
    End Sub

    'ÌÒÝÄÞ×¸ÛÌÌ«Àª¸Ý(Former Load ¸Þ@¯)
    Public Sub Init_From()

        'ÂÝºÞÙ³ÛÌìÞ²ÆÏ¸Þ¾²Ä¸Þ
        VScroll4.Minimum = 0
        ' Dragging a scroll bar only reaches Maximum - LargeChange + 1, so adding LargeChange - 1
        ' makes the highest value Model_Max - 1; with Model_Max 20 and LargeChange 13 the maximum
        ' is 31, the top value is 19, and entry 20 then sits on the first row.
        VScroll4.Maximum = Model_Max - 1 + VScroll4.LargeChange - 1

        ' Changing the value raises ValueChanged, which redraws the rows; the explicit
        ' Price_Disp(0) after this covers the case where the value was already at the minimum.
        VScroll4.Value = VScroll4.Minimum

        'ÌßÑÄ‚Ì³Ìæ²ÆÏ¸Þ¾²Ä¸Þ
        Call Price_Disp(0)

        ' Index 0 of Price_Data holds the settings, not a model, which is why every row index
        ' elsewhere adds 1.
        Text5.Text = Price_Data(0).Currency_Symbol
        Check1.CheckState = Price_Data(0).Sensible
        ' Setting a check box can raise Check2_CheckStateChanged, which stores the state back and,
        ' when checked, recomputes that column at once from the stored percent.
        Check2(0).CheckState = Price_Data(0).Default1
        Text4(0).Text = Price_Data(0).Def1_Percent.ToString
        Check2(1).CheckState = Price_Data(0).Default2
        Text4(1).Text = Price_Data(0).Def2_Percent.ToString

        ' Control_Lock gets a group key and 0 or -1; a checked derived column gets 0 and an
        ' unchecked one -1, the same pairing Check2_CheckStateChanged uses, so the two places must
        ' agree.
        Call Control_Lock(Me, "0", -1)
        If Check2(0).CheckState = System.Windows.Forms.CheckState.Checked Then
            Call Control_Lock(Me, "1", 0)
        Else
            Call Control_Lock(Me, "1", -1)
        End If
        If Check2(1).CheckState = System.Windows.Forms.CheckState.Checked Then
            Call Control_Lock(Me, "2", 0)
        Else
            Call Control_Lock(Me, "2", -1)
        End If


        ' Filling the rows above raises Text1 TextChanged and sets the flag, so it is cleared
        ' last; without this the first Leave from a base-price box would store a value nobody
        ' edited.
        Change_Flg = 0
    End Sub

    'ÌßÑÄ‚Ì³Ü°¼®Ý²ÆÏ¸Þ¾²Ä¸Þ
    Private Sub Price_Disp(ByRef TopIndex As Short)
        ' Fills the 13 rows starting at entry TopIndex + 1; rows past Model_Max are hidden and
        ' emptied so values from an earlier scroll position do not linger. Setting Text1 here also
        ' raises TextChanged and sets Change_Flg.
        Dim i As Short
        i = 0
        Do
            If (TopIndex + i) + 1 > Model_Max Then
                Label4(i).Visible = False
                Text1(i).Visible = False
                Text2(i).Visible = False
                Text3(i).Visible = False
                Label4(i).Text = vbNullString
                Text1(i).Text = vbNullString
                Text2(i).Text = vbNullString
                Text3(i).Text = vbNullString
            Else
                Label4(i).Text = Price_Data((TopIndex + i) + 1).Model
                Text1(i).Text = Price_Data((TopIndex + i) + 1).Price.ToString
                Text2(i).Text = Price_Data((TopIndex + i) + 1).Price1.ToString
                Text3(i).Text = Price_Data((TopIndex + i) + 1).Price2.ToString
                Label4(i).Visible = True
                Text1(i).Visible = True
                Text2(i).Visible = True
                Text3(i).Visible = True
            End If
            i = i + 1
        Loop While i <= 12

    End Sub

    'ÕÌÜÝ¯¸×¸ÞÑÒ²°ÀÝºÞÙ
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' The CheckState value is stored as is, so Init_From can assign it straight back to the
        ' check box.
        Price_Data(0).Sensible = Check1.CheckState
    End Sub

    'Ú¯ÌÞª¸Ý×¸ÞÑÒ²°ÀÝºÞÙ
    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Check2_0.CheckStateChanged, _Check2_1.CheckStateChanged
        ' Index is the sender's position in Check2; 0 updates Default1, any other value Default2.
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Check2, eventSender)

        If Index = 0 Then
            Price_Data(0).Default1 = Check2(0).CheckState
        Else
            Price_Data(0).Default2 = Check2(1).CheckState
        End If

        ' Checking recomputes the column at once; unchecking keeps the last computed prices in
        ' place as the starting point for manual entry.
        If Check2(Index).CheckState = System.Windows.Forms.CheckState.Checked Then
            Call Control_Lock(Me, (Index + 1).ToString, 0)
            Call Default_Price(CShort(Index))
        Else
            Call Control_Lock(Me, (Index + 1).ToString, -1)
        End If

    End Sub

    'OK CANCEL¸³Ý¸Þ°×¸ÞÑÒ
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Command1_0.Click, _Command1_1.Click
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Command1, eventSender)
        ' Every box writes to Price_Data as soon as it is left, so edits are already in Price_Data
        ' before either button runs; both paths then close the form.
        If Index = 0 Then
            Call Save_Price_Data()
        Else
            Call Init_Price_Data()
        End If
        Me.Close()
    End Sub

    Private Sub Form7_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Maxflg = 1

        ' The arrays are needed by Init_From and by the events its assignments raise, so this
        ' order must be kept.
        Call InitializeControlArray()

        Call Caption_To_Tag(Me)
        Call Caption_Change(Me)

        Call Init_From()

    End Sub

    'ÃÂØÌßÒ²Æ³»ÃÞ°
    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_0.TextChanged, _Text1_1.TextChanged, _Text1_2.TextChanged, _Text1_3.TextChanged, _Text1_4.TextChanged, _Text1_4.TextChanged, _Text1_5.TextChanged, _Text1_6.TextChanged, _Text1_7.TextChanged, _Text1_8.TextChanged, _Text1_9.TextChanged, _Text1_10.TextChanged, _Text1_11.TextChanged, _Text1_12.TextChanged
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text1, eventSender)
        ' Any change, typed or made by Price_Disp, sets the form-wide flag that Text1_Leave
        ' checks.
        Change_Flg = -1
    End Sub

    'ÃÂØ×¸ÞÑÒ²Ó°Ä×¸Ø»¸ÞÑÒ
    Private Sub Text1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_0.Enter, _Text1_1.Enter, _Text1_2.Enter, _Text1_3.Enter, _Text1_4.Enter, _Text1_4.Enter, _Text1_5.Enter, _Text1_6.Enter, _Text1_7.Enter, _Text1_8.Enter, _Text1_9.Enter, _Text1_10.Enter, _Text1_11.Enter, _Text1_12.Enter
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text1, eventSender)
        ' Selecting the whole text on entry lets typing replace the value instead of appending to
        ' it.
        Text1(Index).SelectionStart = 0
        Text1(Index).SelectionLength = Len(Text1(Index).Text)
    End Sub

    'ÃÂØÌÞ²¸ÙÀÝÊÞ°½Ú°ÄÞ×¸ÞÑÒ²°ÀÝºÞÙ
    Private Sub Text1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _Text1_0.KeyDown, _Text1_1.KeyDown, _Text1_2.KeyDown, _Text1_3.KeyDown, _Text1_4.KeyDown, _Text1_4.KeyDown, _Text1_5.KeyDown, _Text1_6.KeyDown, _Text1_7.KeyDown, _Text1_8.KeyDown, _Text1_9.KeyDown, _Text1_10.KeyDown, _Text1_11.KeyDown, _Text1_12.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = (eventArgs.KeyData \ &H10000)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text1, eventSender)

        ' Enter moves focus down the column; from row 12 it goes to the first enabled derived box
        ' (Text2(0), then Text3(0)) or, failing both, to button 0.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            KeyCode = 0
            If Index = 12 Then
                If Text2(0).Enabled = True Then
                    Text2(0).Focus()
                ElseIf Text3(0).Enabled = True Then
                    Text3(0).Focus()
                Else
                    Command1(0).Focus()
                End If
            Else
                ' A hidden next row means the entries ran out before row 12, so focus jumps to
                ' button 0 instead.
                If Text1(Index + 1).Visible Then
                    Text1(Index + 1).Focus()
                Else
                    Command1(0).Focus()
                End If
            End If
        End If
    End Sub

    'ÃÂØÌÞ²¸ÙÀÝ·ÅÒï¼Þ¶°ÊÞ°Ó°ÄÃÞ°·°ÃÞ
    Private Sub Text1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _Text1_0.KeyPress, _Text1_1.KeyPress, _Text1_2.KeyPress, _Text1_3.KeyPress, _Text1_4.KeyPress, _Text1_4.KeyPress, _Text1_5.KeyPress, _Text1_6.KeyPress, _Text1_7.KeyPress, _Text1_8.KeyPress, _Text1_9.KeyPress, _Text1_10.KeyPress, _Text1_11.KeyPress, _Text1_12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text1, eventSender)
        If KeyAscii = 13 Then KeyAscii = 0

        ' Only digits (codes 48 to 57) and backspace (8) get through; Enter (13) and every other
        ' key become 0, so no decimal point or minus sign can be typed.
        If (KeyAscii < 48 Or KeyAscii > 57) AndAlso KeyAscii <> 8 Then
            KeyAscii = 0
        End If

        ' A rejected key is written back as Chr(0) and marked handled so it never reaches the box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    'ÃÂØÌÞ²¸ÙÀÝÉÞ²½
    Private Sub Text1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text1_0.Leave, _Text1_1.Leave, _Text1_2.Leave, _Text1_3.Leave, _Text1_4.Leave, _Text1_4.Leave, _Text1_5.Leave, _Text1_6.Leave, _Text1_7.Leave, _Text1_8.Leave, _Text1_9.Leave, _Text1_10.Leave, _Text1_11.Leave, _Text1_12.Leave
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text1, eventSender)


        ' Runs only after a change; a blank box is stored as 0 and shown as "0".
        If Change_Flg <> 0 Then
            If Trim(Text1(Index).Text) = vbNullString Then
                Text1(Index).Text = "0"
            End If

            ' The row maps to entry Index + scroll value + 1, e.g. row 3 with scroll value 10
            ' writes entry 14.
            Price_Data(Index + VScroll4.Value + 1).Price = Converter2.mToDouble(Text1(Index).Text)

            ' Both derived columns are recomputed from the new base price, each only if its check
            ' box is set, before the flag is cleared.
            Call Default_Price(0)
            Call Default_Price(1)
            Change_Flg = 0
        End If

    End Sub

    'ÃÂØ£ÌÞ²¸ÙÀÝÊÞ°½Ú°ÄÞ×¸ÞÑÒ²°ÀÝºÞÙ
    Private Sub Text2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _Text2_0.KeyDown, _Text2_1.KeyDown, _Text2_2.KeyDown, _Text2_3.KeyDown, _Text2_4.KeyDown, _Text2_5.KeyDown, _Text2_6.KeyDown, _Text2_7.KeyDown, _Text2_8.KeyDown, _Text2_9.KeyDown, _Text2_10.KeyDown, _Text2_11.KeyDown, _Text2_12.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = (eventArgs.KeyData \ &H10000)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text2, eventSender)

        If KeyCode = System.Windows.Forms.Keys.Enter Then
            KeyCode = 0
            ' From row 12 focus goes to Text3(0) if enabled, else to button 0; other rows move to
            ' the next Text2 box.
            If Index = 12 Then
                If Text3(0).Enabled = True Then
                    Text3(0).Focus()
                Else
                    Command1(0).Focus()
                End If
            Else
                Text2(Index + 1).Focus()
            End If
        End If
    End Sub

    Private Sub Text2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text2_0.Enter, _Text2_1.Enter, _Text2_2.Enter, _Text2_3.Enter, _Text2_4.Enter, _Text2_5.Enter, _Text2_6.Enter, _Text2_7.Enter, _Text2_8.Enter, _Text2_9.Enter, _Text2_10.Enter, _Text2_11.Enter, _Text2_12.Enter
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text2, eventSender)
        Text2(Index).SelectionStart = 0
        Text2(Index).SelectionLength = Len(Text2(Index).Text)
    End Sub

    'ÃÂØÌÞ²¸ÙÀÝ·ÅÒï¼Þ¶°ÊÞ°Ó°ÄÃÞ°·°ÃÞ
    Private Sub Text2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _Text2_0.KeyPress, _Text2_1.KeyPress, _Text2_2.KeyPress, _Text2_3.KeyPress, _Text2_4.KeyPress, _Text2_5.KeyPress, _Text2_6.KeyPress, _Text2_7.KeyPress, _Text2_8.KeyPress, _Text2_9.KeyPress, _Text2_10.KeyPress, _Text2_11.KeyPress, _Text2_12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text2, eventSender)
        If KeyAscii = 13 Then KeyAscii = 0

        ' Same digit-and-backspace filter as Text1_KeyPress.
        If (KeyAscii < 48 Or KeyAscii > 57) AndAlso KeyAscii <> 8 Then
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    'ÃÂØÌÞ²¸ÙÀÝÉÞ²½
    Private Sub Text2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text2_0.Leave, _Text2_1.Leave, _Text2_2.Leave, _Text2_3.Leave, _Text2_4.Leave, _Text2_5.Leave, _Text2_6.Leave, _Text2_7.Leave, _Text2_8.Leave, _Text2_9.Leave, _Text2_10.Leave, _Text2_11.Leave, _Text2_12.Leave
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text2, eventSender)

        ' Stored on every Leave with no change flag, blank as 0, into entry Index + scroll value +
        ' 1; a typed value stays only until Default_Price next runs with this column checked,
        ' which overwrites the whole column.
        If Trim(Text2(Index).Text) <> vbNullString Then
            Price_Data(Index + VScroll4.Value + 1).Price1 = Converter2.mToDouble(Text2(Index).Text)
        Else
            Price_Data(Index + VScroll4.Value + 1).Price1 = 0
        End If

    End Sub

    'ÃÂØ¢ÌÞ²¸ÙÀÝÊÞ°½Ú°ÄÞ×¸ÞÑÒ²°ÀÝºÞÙ
    Private Sub Text3_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles _Text3_0.KeyDown, _Text3_1.KeyDown, _Text3_2.KeyDown, _Text3_3.KeyDown, _Text3_4.KeyDown, _Text3_5.KeyDown, _Text3_6.KeyDown, _Text3_7.KeyDown, _Text3_8.KeyDown, _Text3_9.KeyDown, _Text3_10.KeyDown, _Text3_11.KeyDown, _Text3_12.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = (eventArgs.KeyData \ &H10000)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text3, eventSender)
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            KeyCode = 0
            ' The last Text3 row hands focus straight to button 0.
            If Index = 12 Then
                Command1(0).Focus()
            Else
                Text3(Index + 1).Focus()
            End If
        End If
    End Sub

    'ÃÂØ¢Ó°Ä×¸Ø»¸ÞÑÒ²
    Private Sub Text3_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text3_0.Enter, _Text3_1.Enter, _Text3_2.Enter, _Text3_3.Enter, _Text3_4.Enter, _Text3_5.Enter, _Text3_6.Enter, _Text3_7.Enter, _Text3_8.Enter, _Text3_9.Enter, _Text3_10.Enter, _Text3_11.Enter, _Text3_12.Enter
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text3, eventSender)
        Text3(Index).SelectionStart = 0
        Text3(Index).SelectionLength = Len(Text3(Index).Text)
    End Sub

    'ÃÂØ¢·ÅÒï¼Þ¶°ÊÞ°Ó°ÄÃÞ°·°ÃÞ
    Private Sub Text3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles _Text3_0.KeyPress, _Text3_1.KeyPress, _Text3_2.KeyPress, _Text3_3.KeyPress, _Text3_4.KeyPress, _Text3_5.KeyPress, _Text3_6.KeyPress, _Text3_7.KeyPress, _Text3_8.KeyPress, _Text3_9.KeyPress, _Text3_10.KeyPress, _Text3_11.KeyPress, _Text3_12.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text3, eventSender)
        If KeyAscii = 13 Then KeyAscii = 0

        ' Same digit-and-backspace filter as Text1_KeyPress.
        If (KeyAscii < 48 Or KeyAscii > 57) AndAlso KeyAscii <> 8 Then
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    'ÃÂØ¢ÉÞ²½
    Private Sub Text3_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Text3_0.Leave, _Text3_1.Leave, _Text3_2.Leave, _Text3_3.Leave, _Text3_4.Leave, _Text3_5.Leave, _Text3_6.Leave, _Text3_7.Leave, _Text3_8.Leave, _Text3_9.Leave, _Text3_10.Leave, _Text3_11.Leave, _Text3_12.Leave
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text3, eventSender)
        ' Same write-back rule as Text2_Leave, into Price2.
        If Trim(Text3(Index).Text) <> vbNullString Then
            Price_Data(Index + VScroll4.Value + 1).Price2 = Converter2.mToDouble(Text3(Index).Text)
        Else
            Price_Data(Index + VScroll4.Value + 1).Price2 = 0
        End If
    End Sub

    'ÃÂØ£Ó°Ä×¸Ø»¸ÞÑÒ²
    Private Sub Text4_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumericUpDown1.Enter, NumericUpDown2.Enter
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text4, eventSender)
        ' Selects the whole displayed value so a typed percent replaces it.
        Text4(Index).Select(0, Text4(Index).Text.Length)
    End Sub

    'ÃÂØ£ÌÞ²¸ÙÀÝÊÞ°½Ú°ÄÞ×¸ÞÑÒ²°ÀÝºÞÙ
    Private Sub Text4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown1.KeyDown, NumericUpDown2.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = (eventArgs.KeyData \ &H10000)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text4, eventSender)
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            KeyCode = 0
            ' Enter moves from the first percent box to the second, and from the second to button
            ' 0.
            If Index = 1 Then
                Command1(0).Focus()
            Else
                Text4(Index + 1).Focus()
            End If
        End If
    End Sub

    'ÃÂØ£É°ÀÝºÞÙ
    Private Sub Text4_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NumericUpDown1.Leave, NumericUpDown2.Leave
        ' Shares its work with the ValueChanged handler so a percent is applied the same way
        ' either way.
        Call Text4_LeavEvent(eventSender)
    End Sub

    'ÃÂØ£¶Ä±¸¼è®Ý
    Private Sub Text4_LeavEvent(ByVal eventSender As System.Object)
        Dim Index As Integer = G_Cah.GetIndex(Of Object)(Text4, eventSender)

        ' The Decimal value is converted to a 16-bit integer, which rounds half to even, e.g. 12.5
        ' becomes 12 and 13.5 becomes 14.
        If Index = 0 Then
            Price_Data(0).Def1_Percent = CType(Text4(0).Value, Int16)
        Else
            Price_Data(0).Def2_Percent = CType(Text4(1).Value, Int16)
        End If

        ' Recomputes only the column whose percent changed, and only if its check box is set.
        Call Default_Price(CShort(Index))
    End Sub

    'ÃÂØÂÝÃ¼ÔÚÏÃÂ
    Private Sub Text5_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.Leave
        ' Stored trimmed, so leading or trailing spaces never reach Price_Data.
        Price_Data(0).Currency_Symbol = Trim(Text5.Text)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged

        Dim celx As Integer = G_Cah.GetIndex(Of Object)(Text4, sender)

        ' A negative index is treated as a sender outside Text4 and ignored; otherwise each spin
        ' step is stored and applied at once, as on Leave.
        If celx < 0 Then
            Return
        End If

        Call Text4_LeavEvent(Text4(celx))
    End Sub

    'ÌÞßÜ°ÙºÞÙÈÌÞ³
    Private Sub VScroll4_Change(ByVal newScrollValue As Integer)
        ' The new scroll value is the entry offset, so the first row shows entry newScrollValue +
        ' 1.
        Call Price_Disp(CShort(newScrollValue))
    End Sub

    Private Sub VScroll4_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles VScroll4.Scroll
        Dim newShort As Short
        Select Case eventArgs.Type
            ' ValueChanged already redraws on each change, so this only repeats the draw at the
            ' final position when the drag ends.
            Case System.Windows.Forms.ScrollEventType.EndScroll

                With eventArgs
                    newShort = CShort(.NewValue)
                    Call Price_Disp(newShort)
                    .NewValue = newShort
                End With

        End Select

    End Sub

    Private Sub VScroll4_ValueChanged(sender As Object, e As EventArgs) Handles VScroll4.ValueChanged
        ' Raised both by user scrolling and by Init_From setting Value, so both paths redraw
        ' through VScroll4_Change.
        VScroll4_Change(CType(sender, VScrollBar).Value)
    End Sub

    Public Sub PerformLoad()
        ' Runs the load sequence directly; Form7_Load does not read its event arguments, so
        ' Nothing is enough.
        Call Form7_Load(Me, Nothing)
    End Sub

End Class
