
''' <summary>
''' Checks the three graphic controls the way a user reaches them: Ui.Press drives the first inner
''' control of the button and the spin, and the combo is worked through its inner ListBox. Each test
''' counts the events the control raises.
''' </summary>
Public Class ControlsTests

    <Fact>
    Public Sub Button_RaisesClickWhenPressedAndReleased()
        Dim button As New ctlGraphicButton.ctlGraphicButton()
        Dim clicks As Integer = 0
        AddHandler button.Click, Sub(s, e) clicks += 1
        Press(button.Controls(0))
        Assert.Equal(1, clicks)
    End Sub

    <Fact>
    Public Sub Spin_StepsWithinItsLimitsAndRaisesChange()
        Dim spin As New ctlGraphicSpin.ctlGraphicSpin()
        spin.pNormalPic = New Bitmap(19, 17)
        spin.pMin = "0" : spin.pMax = "2" : spin.pValue = "1"
        Dim changes As Integer = 0
        AddHandler spin.Change, Sub(s, e) changes += 1
        Dim picture As Control = spin.Controls(0)
        ' A press at y 0 hits the top row and one at Height - 1 the bottom row. The expected 3
        ' changes are 1 to 2, 2 to 1 and 1 to 0, so a press that meets a limit must raise no
        ' Change.
        Press(picture, 0)
        Press(picture, 0)
        Assert.Equal("2", spin.pValue)
        Press(picture, picture.Height - 1)
        Press(picture, picture.Height - 1)
        Press(picture, picture.Height - 1)
        Assert.Equal("0", spin.pValue)
        Assert.Equal(3, changes)
    End Sub

    <Fact>
    Public Sub Combo_FillsItsListAndPickingAnItemSetsTextAndIndex()
        Dim combo As New ctlGraphicCombo.ctlGraphicCombo()
        combo.pAddItem("50Hz")
        combo.pAddItem("60Hz")
        Dim clicks As Integer = 0
        AddHandler combo.Click, Sub(s, e) clicks += 1
        Dim list As ListBox = combo.Controls.OfType(Of ListBox)().Single()
        Assert.Equal(2, list.Items.Count)
        list.SelectedIndex = 1
        Assert.Equal("60Hz", combo.pText)
        Assert.Equal(1S, combo.pListIndex)
        Assert.Equal(1, clicks)
    End Sub

End Class
