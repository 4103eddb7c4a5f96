' Computes heat-recovery ventilation results from the Form8 inputs and draws two charts from them:
' bar charts of outdoor-air load on Form8 and a cumulative-cost payback line chart on Form9.
' LossCal_Caluculation reads the text boxes and the Unit_Data and Price_Data tables, then fills
' Inp_Heating, Inp_Cooling, Outp_Heating, Outp_Cooling and the G_Cal_ globals. Form10_Change turns
' those results into Form8 labels and then draws each load chart by calling Diagram_InitF10,
' Disp_Diagram_InitF10 and Diagram_F10 in that order. Form9_Change computes the yearly running
' costs that Payback_Cal compares, and Diagram_InitF9 sizes the axes. Only when the payback year
' is 30 or less does it call Disp_Diagram_InitF9 and then Diagram_F9. All state passes through the
' module-level public fields, so each later step reads what the earlier one stored.
Imports System.Math
Imports System.Convert

Module Module4

    ''' <summary>
    ''' Per-season inputs that LossCal_Caluculation copies from the Form8 text boxes; one copy is
    ''' kept for heating and one for cooling. Temperatures pass through Temperature_Restore before
    ''' they are stored here. Relative humidities stay in percent and are divided by 100 only when
    ''' X_Humidity is called.
    ''' </summary>
    Public Structure Caluculation_InPutDEF
        Dim In_Temp As Double
        Dim Out_Temp As Double
        Dim In_RH As Double
        Dim Out_RH As Double
        Dim Hour_Day As Short
        Dim Day_Month As Short
        Dim Month_Year As Short
        Dim Energy_Cost As Double
        Dim Cop As Double
    End Structure
    ''' <summary>
    ''' Per-season results that LossCal_Caluculation writes and Form10_Change and Form9_Change
    ''' display. Recoverd is rounded to one decimal, and OP_Time is hours per day times days per
    ''' month times months per year. The three air states are held for comparison: Su_ uses both
    ''' exchange efficiencies, Exch_ uses only the temperature efficiency, and Vent_ copies the
    ''' outdoor state unchanged.
    ''' </summary>
    Public Structure Caluculation_OutPutDEF
        Dim Out_Enthalpy As Double
        Dim In_Enthalpy As Double
        Dim Su_Air_Temp As Double
        Dim Su_Air_RH As Double
        Dim Su_Air_Enthalpy As Double
        Dim Exch_Air_Temp As Double
        Dim Exch_Air_RH As Double
        Dim Exch_Air_Enthalpy As Double
        Dim Vent_Air_Temp As Double
        Dim Vent_Air_RH As Double
        Dim Vent_Air_Enthalpy As Double
        Dim Recoverd As Double
        Dim OP_Time As Double
    End Structure

    ''' <summary>
    ''' The seasonal input and output records are shared by every routine in this module, so
    ''' LossCal_Caluculation must run before the Change routines read them.
    ''' </summary>
    Public Inp_Heating As Caluculation_InPutDEF
    Public Inp_Cooling As Caluculation_InPutDEF
    ''' <summary>
    ''' Matched, after Trim, against Unit_Data(lcnt).Model when LossCal_Caluculation searches for
    ''' the selected unit.
    ''' </summary>
    Public G_Cal_Model As String
    ''' <summary>
    ''' Compared with Unit_Data(lcnt).NotchName when the matched row has a notch, which selects the
    ''' row whose airflow comes from Real_air_Volume.
    ''' </summary>
    Public G_Cal_Notch As String
    ''' <summary>
    ''' Number of units. Airflow is divided by it before the efficiency lookups, and Real_air_Volume
    ''' and the prices are multiplied by it, so every total covers all units together.
    ''' </summary>
    Public G_Cal_UnitQ As Short
    Public G_Cal_Hz As String
    ''' <summary>
    ''' Airflow used in every load formula as enthalpy difference times 1.2 times G_Cal_SAV. It is
    ''' taken from Form8.Text1(0), or from Real_air_Volume times G_Cal_UnitQ when the matched row
    ''' has a notch.
    ''' </summary>
    Public G_Cal_SAV As Double
    ''' <summary>
    ''' Static pressure read from Form8.Text1(1). Real_air_Volume evaluates its airflow curve at
    ''' this value.
    ''' </summary>
    Public G_Cal_SSP As Double
    Public G_Cal_Bonus As Decimal
    Public Outp_Heating As Caluculation_OutPutDEF
    Public Outp_Cooling As Caluculation_OutPutDEF
    ''' <summary>
    ''' Exchange efficiencies in percent from Exchange_Efficiency. LossCal_Caluculation divides each
    ''' one by 100 when it interpolates between the outdoor and indoor values.
    ''' </summary>
    Public G_Cal_TempExch As Double
    Public G_Cal_TempExch_Cool As Double
    Public G_Cal_EnthExch_Heat As Double
    Public G_Cal_EnthExch_Cool As Double
    ''' <summary>
    ''' Purchase prices for the three chart series (red, light green and blue), each already
    ''' multiplied by G_Cal_UnitQ.
    ''' </summary>
    Public G_Cal_Price As Decimal
    Public G_Cal_Price1 As Decimal
    Public G_Cal_Price2 As Decimal
    ''' <summary>
    ''' Yearly running costs for the same three series, set by Form9_Change. A series' cumulative
    ''' cost after n years is its price plus n times this cost.
    ''' </summary>
    Public G_Cal_EleCost As Decimal
    Public G_Cal_EleCost1 As Decimal
    Public G_Cal_EleCost2 As Decimal
    ''' <summary>
    ''' Set by Payback_Cal to a value from 1 to 31. Any value above 30 means the chart is not drawn
    ''' and "Can Not PayBack" is shown instead.
    ''' </summary>
    Public G_Cal_PaybackYear As Integer

    '----F9----'
    Public F9X_MIN As Double                 '?á???ü?Ì??¬????
    ''' <summary>
    ''' Payback-chart extents in world units. Diagram_InitF9 sets X to 0 through (payback year + 1)
    ''' times 10, and Y to 0 through the rounded cost maximum divided by 1000.
    ''' </summary>
    Public F9Y_MIN As Double
    Public F9X_MAX As Double                 '?á???ü?Ì???á????
    Public F9Y_MAX As Double
    ''' <summary>
    ''' Margins around the payback plot, in the same units as the extents. Diagram_F9 and
    ''' Disp_Diagram_InitF9 divide the PictureBox size by margin + min + max + margin to get pixels
    ''' per unit.
    ''' </summary>
    Public F9XL_Width As Double
    Public F9XR_Width As Double
    Public F9YT_Height As Double
    Public F9YB_Height As Double
    Public Const F9sngRitu As Short = 10
    ''' <summary>
    ''' Pixel origin of the payback plot. Year 0 is drawn at x = 69, and a cost of zero sits on the
    ''' y = 133 baseline, with larger costs drawn higher.
    ''' </summary>
    Public F9X_Graph As Integer = 69
    Public F9Y_Graph As Integer = 133
    ''' <summary>
    ''' Each payback dot is drawn 7 pixels wide, and its top-left corner is moved back by the
    ''' 3-pixel radius so the dot is centred on the data point.
    ''' </summary>
    Public F9Circle_Size As Integer = 7
    Public F9Circle_r As Integer = 3
    ''' <summary>
    ''' Recreated by Diagram_InitF9 on each call, after the old font is disposed.
    ''' </summary>
    Public F9_GraphFont As Font
    '----F10----'
    Public F10X_MIN As Double                 '?á???ü?Ì??¬????
    ''' <summary>
    ''' Load-chart extents. Diagram_InitF10 sets X from 0 to (rounded conventional load + 1) times
    ''' 10 and Y from 0 to 160.
    ''' </summary>
    Public F10Y_MIN As Double
    Public F10X_MAX As Double                 '?á???ü?Ì???á????
    Public F10Y_MAX As Double
    Public F10XL_Width As Double
    Public F10XR_Width As Double
    Public F10YT_Height As Double
    Public F10YB_Height As Double
    ''' <summary>
    ''' World units per kW on the load chart. A load of 3.4 is drawn as a bar 34 units wide, and the
    ''' grid lines are spaced every 10 units.
    ''' </summary>
    Public Const F10sngRitu As Short = 10
    ''' <summary>
    ''' Pixel anchor for load-chart text. Labels are placed at x = 90 plus the scaled width, and the
    ''' bar rows are measured upward from the y = 200 baseline.
    ''' </summary>
    Public F10X_Graph As Integer = 90
    Public F10Y_Graph As Integer = 200
    Public F10_GraphFont As Font
    ''' <summary>
    ''' Draws the load bars and their value labels onto the chart that Disp_Diagram_InitF10 left in
    ''' Con.Image, reading the kW figures from the labels in Con2. Mode 0 uses heating labels 20, 22
    ''' and 24, and mode 1 uses cooling labels 21, 23 and 25. Con must already hold an image, and
    ''' F10_GraphFont must already have been created by Diagram_InitF10.
    ''' </summary>
    Sub Diagram_F10(ByRef Frm As Object, ByRef Con As PictureBox, ByRef Con2 As Object, ByRef mode As Short)

        ' A negative maximum is replaced by a 10-unit axis with a 5-unit left margin, so the scale
        ' computed below stays positive.
        If F10X_MAX < 0 Then
            F10X_MAX = 10
            F10XL_Width = 5
        End If

        ' Each bar is 21 pixels tall. The bar's top edge is computed from Year_Diag - Driver, so
        ' Driver raises it by 1.5 rows.
        Const My_UnitSize As Short = 21
        Const Driver As Decimal = -1.5

        Dim Bar_Width_Max As Integer
        Dim Bar_Width_Low As Integer
        Dim Bar_Left As Integer
        Dim Bar_Top As Integer

        Dim myHatchStyle_Su As New SolidBrush(Color.Blue)

        Dim myEI_BMP As Bitmap            '?øê??Ç·î?w?i à ð?i?[?·é î?
        Dim myAC_BMP As Bitmap            '?Ç??Ì²?cÌ³ Í­?Ì²?c î?
        Dim myGraph_BMP As Bitmap         'â¤¯?¶ð³·BMP

        Dim myPen As Pen
        Dim myPen_B As Pen

        Dim Calculate As Double
        Dim YEAR As Short

        Dim myValue As String

        Dim p As PictureBox = Con

        ' Bars go onto myGraph_BMP, which has a scaled transform, and text goes onto myAC_BMP,
        ' which has no transform. Both are later laid over a copy of the current image, so the
        ' bars and the text can use different coordinate systems.
        myEI_BMP = New Bitmap(p.Image)
        myAC_BMP = New Bitmap(p.Width, p.Height)
        myGraph_BMP = New Bitmap(p.Width, p.Height)
        Dim myEI_Graphics As Graphics = Graphics.FromImage(myEI_BMP)
        Dim myAC_Graphics As Graphics = Graphics.FromImage(myAC_BMP)
        Dim myGraph_Graphics As Graphics = Graphics.FromImage(myGraph_BMP)

        ' Pixels per world unit on the x axis. When the four widths sum to zero the scale falls
        ' back to 1, which avoids dividing by zero. For example, 20 + 0 + 40 + 4 = 64 units on a
        ' 320-pixel box gives a scale of 5.
        If Decimal.Parse(CStr(F10XL_Width + F10X_MIN + F10X_MAX + F10XR_Width)) = 0.0 Then
            Calculate = 1
        Else
            Calculate = p.Width / (F10XL_Width + F10X_MIN + F10X_MAX + F10XR_Width)
        End If

        ' Because the x axis is scaled by Calculate, a pen of width 1/Calculate keeps bar outlines
        ' about one pixel thick. For example, with a scale of 5 the pen width is 0.2.
        If Abs(Calculate) > 1 Then
            myPen = New Pen(Brushes.Black, CType(1 / Abs(Calculate), Single))
            myPen_B = New Pen(Brushes.Blue, CType(1 / Abs(Calculate), Single))
        Else
            myPen = New Pen(Brushes.Black, 1)
            myPen_B = New Pen(Brushes.Blue, 1)
        End If

        ' The translate is prepended, so a world x maps to (x + F10XL_Width + F10X_MIN) times
        ' Calculate. The world y is shifted down by F10Y_Graph and not scaled, which puts negative
        ' y above the 200-pixel baseline.
        myGraph_Graphics.ScaleTransform(CType(Calculate, Single), 1)
        myGraph_Graphics.TranslateTransform(CType(F10XL_Width + F10X_MIN, Single), F10Y_Graph)
        myAC_Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
        myGraph_Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit


        ' YEAR takes the values 2, 4 and 6, one for each bar row, which matches the row captions
        ' that Disp_Diagram_InitF10 draws at the same YEAR values. Year_Diag is twice YEAR, so the
        ' rows sit 40, 80 and 120 pixels above the baseline.
        For YEAR = 2 To 8 Step 2
            Dim Year_Diag As Decimal = YEAR * 2

            If YEAR = 2 Then

                ' For rows 2 and 4 the outline shows the conventional load and the blue fill shows
                ' the reduced load, so the unfilled gap between them is what the exchanger saves.
                If mode = 0 Then

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    ' For YEAR = 2, Year_Diag is 4, and 4 - Driver is 5.5. That value goes through
                    ' mToRoundDown with zero digits and is then multiplied by F10sngRitu and -1,
                    ' which gives a top edge above the baseline in the translated space.
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    ' The outline uses the conventional load from label 24 and is skipped for a
                    ' negative value. Bar_Width_Max is stored because the saving label placed
                    ' below needs it.
                    If 0 <= Converter2.mToDouble(Con2(24).Text) Then
                        Bar_Width_Max = CType(Converter2.mToDouble(Con2(24).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                    End If

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    ' The reduced load from label 20 is drawn in blue with a solid fill, starting
                    ' at the same left edge as the outline.
                    If 0 <= Converter2.mToDouble(Con2(20).Text) Then
                        Bar_Width_Low = CType(Converter2.mToDouble(Con2(20).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen_B, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                        myGraph_Graphics.FillRectangle(myHatchStyle_Su, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                    End If

                    ' The reduced-load figure is drawn in white, centred on the filled bar. A
                    ' negative value is positioned as if it were zero, but the original text is
                    ' still drawn.
                    myValue = Con2(20).Text

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble(myValue) * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble("0") * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.White, Bar_Left, Bar_Top)

                    ' The "Recovered" caption starts at the right end of the filled bar and sits
                    ' one font height above the row.
                    myValue = Caption_Change2("Recovered")

                    If 0 <= Converter2.mToDouble(Con2(20).Text) Then
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble(Con2(20).Text) * F10sngRitu * Calculate, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble("0") * F10sngRitu * Calculate, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu - F10_GraphFont.Height, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                    ' The saving is the conventional load minus the reduced load, rounded to 2
                    ' decimals by Fix(x * 100 + 0.5) / 100. For example, 3.40 - 1.25 gives 2.15.
                    myValue = (Fix((Converter2.mToDouble(Con2(24).Text) - Converter2.mToDouble(Con2(20).Text)) * 100 + 0.5) / 100).ToString

                    If 0 <= Converter2.mToDouble(myValue) Then
                        ' Bar_Width_Max + (Bar_Width_Low - Bar_Width_Max) / 2 equals the midpoint
                        ' of the two widths, so the saving is centred in the unfilled gap. A
                        ' negative saving is drawn at the left anchor instead.
                        Bar_Left = CType(F10X_Graph + Bar_Width_Max * Calculate + (Bar_Width_Low - Bar_Width_Max) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = F10X_Graph
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - Con.Font.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                ElseIf mode = 1 Then

                    ' The cooling rows repeat the heating layout, with label 25 as the
                    ' conventional load and label 21 as the reduced load.
                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(25).Text) Then
                        Bar_Width_Max = CType(Converter2.mToDouble(Con2(25).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                    End If

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(21).Text) Then
                        Bar_Width_Low = CType(Converter2.mToDouble(Con2(21).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen_B, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                        myGraph_Graphics.FillRectangle(myHatchStyle_Su, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                    End If

                    myValue = Con2(21).Text

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble(myValue) * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble("0") * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.White, Bar_Left, Bar_Top)

                    myValue = Caption_Change2("Recovered")
                    If 0 <= Converter2.mToDouble(Con2(21).Text) Then
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble(Con2(21).Text) * F10sngRitu * Calculate, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble("0") * F10sngRitu * Calculate, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu - F10_GraphFont.Height, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                    myValue = (Fix((Converter2.mToDouble(Con2(25).Text) - Converter2.mToDouble(Con2(21).Text)) * 100 + 0.5) / 100).ToString

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + Bar_Width_Max * Calculate + (Bar_Width_Low - Bar_Width_Max) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = F10X_Graph
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                End If

            ElseIf YEAR = 4 Then

                ' Row 4 uses label 22 for heating or label 23 for cooling as the reduced load, and
                ' the same conventional-load outline as row 2.
                If mode = 0 Then

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(24).Text) Then
                        Bar_Width_Max = CType(Converter2.mToDouble(Con2(24).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                    End If

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(22).Text) Then
                        Bar_Width_Low = CType(Converter2.mToDouble(Con2(22).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen_B, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                        myGraph_Graphics.FillRectangle(myHatchStyle_Su, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                    End If

                    myValue = Con2(22).Text

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble(myValue) * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble("0") * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.White, Bar_Left, Bar_Top)

                    myValue = Caption_Change2("Recovered")
                    If 0 <= Converter2.mToDouble(Con2(22).Text) Then
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble(Con2(22).Text) * F10sngRitu * Calculate, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble("0") * F10sngRitu * Calculate, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu - F10_GraphFont.Height, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                    myValue = (Fix((Converter2.mToDouble(Con2(24).Text) - Converter2.mToDouble(Con2(22).Text)) * 100 + 0.5) / 100).ToString

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + Bar_Width_Max * Calculate + (Bar_Width_Low - Bar_Width_Max) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = F10X_Graph
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                ElseIf mode = 1 Then

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(25).Text) Then
                        Bar_Width_Max = CType(Converter2.mToDouble(Con2(25).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                    End If

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(23).Text) Then
                        Bar_Width_Low = CType(Converter2.mToDouble(Con2(23).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen_B, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                        myGraph_Graphics.FillRectangle(myHatchStyle_Su, Bar_Left, Bar_Top, Bar_Width_Low, My_UnitSize)
                    End If

                    myValue = Con2(23).Text

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble(myValue) * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble("0") * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.White, Bar_Left, Bar_Top)

                    myValue = Caption_Change2("Recovered")
                    If 0 <= Converter2.mToDouble(Con2(23).Text) Then
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble(Con2(23).Text) * F10sngRitu * Calculate, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + Converter2.mToDouble("0") * F10sngRitu * Calculate, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu - F10_GraphFont.Height, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                    myValue = (Fix((Converter2.mToDouble(Con2(25).Text) - Converter2.mToDouble(Con2(23).Text)) * 100 + 0.5) / 100).ToString

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + Bar_Width_Max * Calculate + (Bar_Width_Low - Bar_Width_Max) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = F10X_Graph
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.Black, Bar_Left, Bar_Top)

                End If

            ElseIf YEAR = 6 Then

                ' Row 6 shows only the conventional load, as a filled blue bar with its value in
                ' white. There is no outline and no saving label.
                If mode = 0 Then

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(24).Text) Then
                        Bar_Width_Max = CType(Converter2.mToDouble(Con2(24).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen_B, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                        myGraph_Graphics.FillRectangle(myHatchStyle_Su, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                    End If

                    myValue = Con2(24).Text

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble(myValue) * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble("0") * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.White, Bar_Left, Bar_Top)

                ElseIf mode = 1 Then

                    Bar_Left = CType(F10X_MIN, Integer)  '?Ì????¶?Úª?W
                    Bar_Top = MathExtension.mToRoundDown(Year_Diag - Driver, 0) * F10sngRitu * -1

                    If 0 <= Converter2.mToDouble(Con2(25).Text) Then
                        Bar_Width_Max = CType(Converter2.mToDouble(Con2(25).Text) * F10sngRitu, Integer)
                        myGraph_Graphics.DrawRectangle(myPen_B, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                        myGraph_Graphics.FillRectangle(myHatchStyle_Su, Bar_Left, Bar_Top, Bar_Width_Max, My_UnitSize)
                    End If

                    myValue = Con2(25).Text

                    If 0 <= Converter2.mToDouble(myValue) Then
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble(myValue) * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    Else
                        Bar_Left = CType(F10X_Graph + (Converter2.mToDouble("0") * F10sngRitu - F10X_MIN) / 2 * Calculate - myAC_Graphics.MeasureString(myValue, F10_GraphFont).Width / 2, Integer)
                    End If
                    Bar_Top = CType(F10Y_Graph - (Year_Diag * F10sngRitu) - F10_GraphFont.Height / 2, Integer)

                    myAC_Graphics.DrawString(myValue, F10_GraphFont, Brushes.White, Bar_Left, Bar_Top)

                End If

            End If
        Next YEAR

        ' The bars are composited first and the text second, so the white value labels appear on
        ' top of the blue fills. Each old image is disposed only after it has been replaced in the
        ' PictureBox.
        myEI_Graphics.DrawImage(myGraph_BMP, 0, 0)

        Dim myOld_Image As Image = p.Image
        p.Image = Nothing
        p.Image = myEI_BMP
        myOld_Image.Dispose()
        myEI_Graphics.Dispose()
        myEI_Graphics = Nothing

        myEI_BMP = Nothing
        ' A fresh copy of the image that now holds the bars is taken, so the text layer can be
        ' added to it and assigned in the same way.
        myEI_BMP = New Bitmap(p.Image)
        myEI_Graphics = Graphics.FromImage(myEI_BMP)

        '----------------------------------
        '??Ê??¦¬M
        '----------------------------------

        myEI_Graphics.DrawImage(myAC_BMP, 0, 0)
        myOld_Image = p.Image
        p.Image = Nothing
        p.Image = myEI_BMP
        myOld_Image.Dispose()

        ' Every Graphics object, bitmap, pen and brush created here is disposed. The only
        ' exception is myEI_BMP, which now belongs to the PictureBox.
        myEI_Graphics.Dispose()
        myAC_Graphics.Dispose()
        myGraph_Graphics.Dispose()
        myAC_BMP.Dispose()
        myGraph_BMP.Dispose()

        myHatchStyle_Su.Dispose()
        myPen.Dispose()
        myPen_B.Dispose()

        myEI_Graphics = Nothing
        myAC_Graphics = Nothing
        myGraph_Graphics = Nothing
        myEI_BMP = Nothing
        myAC_BMP = Nothing
        myGraph_BMP = Nothing

        myHatchStyle_Su = Nothing
        myPen = Nothing
        myPen_B = Nothing
        p = Nothing

    End Sub
    ''' <summary>
    ''' Draws the cumulative-cost lines for each year, from 0 to F9X_MAX / 10, over the axes that
    ''' Disp_Diagram_InitF9 left in Con.Image. Red is the selected unit, light green is the
    ''' sensible-heat series and blue is the conventional series. Each point is price + yearly cost
    ''' times the year, divided by 1000 and scaled by Cal_Y above the F9Y_Graph baseline.
    ''' </summary>
    Sub Diagram_F9(ByRef Con As PictureBox)

        Dim Bar_Width As Integer

        Dim myEI_BMP As Bitmap            '?øê??Ç·î?w?i à ð?i?[?·é î?

        Dim YEAR As Short
        Dim Pen_Limt As New Pen(Brushes.Red, 1)
        Dim Pen_Price As New Pen(Brushes.Blue, 1)
        Dim Pen_Price1 As New Pen(Brushes.LightGreen, 1)
        Dim Cal_X As Double
        Dim Cal_Y As Double

        Dim Bar_X01 As Integer
        Dim Bar_Y01 As Integer
        Dim Bar_X02 As Integer
        Dim Bar_Y02 As Integer

        Dim p As PictureBox = Con
        ' The current image is copied before it is disposed, so drawing continues on the copy
        ' while the PictureBox holds no image.
        myEI_BMP = New Bitmap(p.Image)
        Dim myEI_Graphics As Graphics = Graphics.FromImage(myEI_BMP)

        Dim myOld_Image As Image = p.Image
        p.Image = Nothing
        myOld_Image.Dispose()

        ' Pixels per world unit. For example, a payback of 5 years gives F9X_MAX = 60 with margins
        ' of 12 and 6, so a 390-pixel box has Cal_X = 5 and year 3 is 150 pixels right of x = 69.
        Cal_X = p.Width / (F9XL_Width + F9X_MIN + F9X_MAX + F9XR_Width)
        Cal_Y = p.Height / (F9YT_Height + F9Y_MIN + F9Y_MAX + F9YB_Height)

        myEI_Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit

        ' CType rounds F9X_MAX / 10 to a Short, so the loop runs from year 0 through the payback
        ' year + 1.
        For YEAR = 0 To CType(F9X_MAX / 10, Short)

            Bar_Width = CType(CType(YEAR * 10, Short) * Cal_X, Integer)

            ' When Form9.Check1 is checked, the red series is shifted down by the amount in
            ' Form9.Text1, so its year-0 point starts at the unit price minus that amount.
            If Form9.Check1.Checked = True Then

                If YEAR = 0 Then

                    ' At year 0, any offset larger than the unit price is replaced by the price
                    ' itself. This keeps the first red point from falling below the baseline.
                    If G_Cal_Price + G_Cal_EleCost * CType(YEAR, Integer) - Converter2.mToDouble(Form9.Text1.Text) < 0 Then

                        Form9.Text1.Text = (G_Cal_Price + G_Cal_EleCost * CType(YEAR, Integer)).ToString

                    End If
                End If

                Bar_X01 = F9X_Graph + Bar_Width - F9Circle_r
                ' For example, a price of 300000 with a yearly cost of 50000 gives 400000 at year
                ' 2, which is 400 world units, or 400 times Cal_Y pixels above y = 133.
                Bar_Y01 = CType(F9Y_Graph - ((G_Cal_Price + G_Cal_EleCost * CType(YEAR, Integer)) - Converter2.mToDouble(Form9.Text1.Text)) / 1000 * Cal_Y - F9Circle_r, Integer)
                myEI_Graphics.FillEllipse(Brushes.Red, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

                ' From year 1 onward, a line segment joins the previous year's point to this one.
                ' The segment ends are not offset by the radius, so they meet the dot centres.
                If YEAR > 0 Then

                    Bar_X01 = CType(F9X_Graph + (YEAR - 1) * 10 * Cal_X, Integer)
                    Bar_Y01 = CType(F9Y_Graph - ((G_Cal_Price + G_Cal_EleCost * CType(YEAR - 1, Integer)) - Converter2.mToDouble(Form9.Text1.Text)) / 1000 * Cal_Y, Integer)
                    Bar_X02 = F9X_Graph + Bar_Width
                    Bar_Y02 = CType(F9Y_Graph - ((G_Cal_Price + G_Cal_EleCost * CType(YEAR, Integer)) - Converter2.mToDouble(Form9.Text1.Text)) / 1000 * Cal_Y, Integer)
                    myEI_Graphics.DrawLine(Pen_Limt, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)
                End If
            Else
                ' With no offset, the red series is plotted directly from G_Cal_Price and
                ' G_Cal_EleCost.
                Bar_X01 = F9X_Graph + Bar_Width - F9Circle_r
                Bar_Y01 = CType(F9Y_Graph - (G_Cal_Price + G_Cal_EleCost * CType(YEAR, Integer)) / 1000 * Cal_Y - F9Circle_r, Integer)
                myEI_Graphics.FillEllipse(Brushes.Red, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

                If YEAR > 0 Then
                    Bar_X01 = CType(F9X_Graph + (YEAR - 1) * 10 * Cal_X, Integer)
                    Bar_Y01 = CType(F9Y_Graph - (G_Cal_Price + G_Cal_EleCost * CType(YEAR - 1, Integer)) / 1000 * Cal_Y, Integer)
                    Bar_X02 = F9X_Graph + Bar_Width
                    Bar_Y02 = CType(F9Y_Graph - (G_Cal_Price + G_Cal_EleCost * CType(YEAR, Integer)) / 1000 * Cal_Y, Integer)
                    myEI_Graphics.DrawLine(Pen_Limt, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)
                End If
            End If
        Next

        ' The light-green series is drawn only when Price_Data(0).Sensible is 1. The red and blue
        ' series are always drawn.
        If Price_Data(0).Sensible = 1 Then

            For YEAR = 0 To CType(F9X_MAX / 10, Short)
                Bar_Width = CType((CType(YEAR * 10, Short)) * Cal_X, Integer)

                Bar_X01 = F9X_Graph + Bar_Width - F9Circle_r
                Bar_Y01 = CType(F9Y_Graph - (G_Cal_Price1 + G_Cal_EleCost1 * CType(YEAR, Integer)) / 1000 * Cal_Y - F9Circle_r, Integer)
                myEI_Graphics.FillEllipse(Brushes.LightGreen, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

                If YEAR > 0 Then
                    Bar_X01 = CType(F9X_Graph + (YEAR - 1) * 10 * Cal_X, Integer)
                    Bar_Y01 = CType(F9Y_Graph - (G_Cal_Price1 + G_Cal_EleCost1 * CType(YEAR - 1, Integer)) / 1000 * Cal_Y, Integer)
                    Bar_X02 = F9X_Graph + Bar_Width
                    Bar_Y02 = CType(F9Y_Graph - (G_Cal_Price1 + G_Cal_EleCost1 * CType(YEAR, Integer)) / 1000 * Cal_Y, Integer)
                    myEI_Graphics.DrawLine(Pen_Price1, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)
                End If
            Next
        End If

        ' The blue series is drawn last, so its dots and lines appear on top of the others.
        For YEAR = 0 To CType(F9X_MAX / 10, Short)
            Bar_Width = CType(CType(YEAR * 10, Short) * Cal_X, Integer)

            Bar_X01 = F9X_Graph + Bar_Width - F9Circle_r
            Bar_Y01 = CType(F9Y_Graph - (G_Cal_Price2 + G_Cal_EleCost2 * CType(YEAR, Integer)) / 1000 * Cal_Y - F9Circle_r, Integer)
            myEI_Graphics.FillEllipse(Brushes.Blue, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

            If YEAR > 0 Then
                Bar_X01 = CType(F9X_Graph + (YEAR - 1) * 10 * Cal_X, Integer)
                Bar_Y01 = CType(F9Y_Graph - (G_Cal_Price2 + G_Cal_EleCost2 * CType(YEAR - 1, Integer)) / 1000 * Cal_Y, Integer)
                Bar_X02 = F9X_Graph + Bar_Width
                Bar_Y02 = CType(F9Y_Graph - (G_Cal_Price2 + G_Cal_EleCost2 * CType(YEAR, Integer)) / 1000 * Cal_Y, Integer)
                myEI_Graphics.DrawLine(Pen_Price, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)
            End If
        Next

        ' The PictureBox takes the drawn copy, so myEI_BMP is released here but not disposed.
        p.Image = myEI_BMP

        myEI_Graphics.Dispose()

        Pen_Limt.Dispose()
        Pen_Price.Dispose()
        Pen_Price1.Dispose()

        myEI_Graphics = Nothing

        Pen_Limt = Nothing
        Pen_Price = Nothing
        Pen_Price1 = Nothing

        myEI_BMP = Nothing

        p = Nothing
    End Sub
    ''' <summary>
    ''' Builds the payback chart background from the GraphBack resource. This includes the title,
    ''' year ticks with labels, vertical grid lines, six currency grid lines, the axes, the currency
    ''' symbol and the three-item legend. It relies on the extents and F9_GraphFont that
    ''' Diagram_InitF9 set, and Diagram_F9 then draws the data on top of it.
    ''' </summary>
    Sub Disp_Diagram_InitF9(ByRef Con As PictureBox)

        Dim Cal_X As Double
        Dim Cal_Y As Double
        Dim YEAR As Double

        Dim Bar_Left As Integer
        Dim Bar_X01 As Integer
        Dim Bar_Y01 As Integer
        Dim Bar_X02 As Integer
        Dim Bar_Y02 As Integer

        Dim myEI_BMP As Bitmap            '?øê??Ç·î?w?i à ð?i?[?·é î?

        Dim myEI_Graphics As Graphics

        Dim myString As String

        Dim p As PictureBox = Con

        ' Each call starts from a fresh copy of the resource image. The previous image, if there
        ' is one, is disposed after the PictureBox releases it.
        myEI_BMP = New Bitmap(My.Resources.GraphBack)
        myEI_Graphics = Graphics.FromImage(myEI_BMP)


        Dim myOld_Image As Image = p.Image
        p.Image = Nothing
        If myOld_Image IsNot Nothing Then myOld_Image.Dispose()

        ' The same scale formulas as Diagram_F9, so the ticks line up with the plotted points.
        Cal_X = p.Width / (F9XL_Width + F9X_MIN + F9X_MAX + F9XR_Width)
        Cal_Y = p.Height / (F9YT_Height + F9Y_MIN + F9Y_MAX + F9YB_Height)

        myString = Caption_Change2("Pay Back")

        ' The title is right-aligned against the right margin and placed just above the top
        ' margin.
        Bar_X01 = CType(p.Width - (F9XR_Width * Cal_X + myEI_Graphics.MeasureString(myString, F9_GraphFont).Width), Integer)
        Bar_Y01 = CType(F9YT_Height * Cal_Y - F9_GraphFont.Height - 2, Integer)

        myEI_Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit

        myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, New Point(Bar_X01, Bar_Y01))
        ' One tick per year, at world x = year times 10, from year 0 to F9X_MAX / 10. Each label
        ' is centred on its tick by subtracting half of its measured width.
        For YEAR = 0 To F9X_MAX / 10
            Bar_Left = CType(YEAR * 10, Integer)

            myString = YEAR.ToString & "th"    '?¶?úÊuÌßÝ

            Bar_X01 = CType(F9X_Graph + (Bar_Left * Cal_X - myEI_Graphics.MeasureString(myString, F9_GraphFont).Width / 2), Integer)
            Bar_Y01 = F9Y_Graph

            ' Year 0 is labelled with the "Initial" caption, and years 1, 2 and 3 get "st", "nd"
            ' and "rd". Every year above 3 keeps the "th" suffix built above.
            Select Case YEAR
                Case 0
                    myString = Caption_Change2("Initial")
                    Bar_X01 = CType(F9X_Graph + (Bar_Left * Cal_X - myEI_Graphics.MeasureString(myString, F9_GraphFont).Width / 2), Integer)
                    myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
                Case 1
                    myEI_Graphics.DrawString(YEAR.ToString & "st", F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
                Case 2
                    myEI_Graphics.DrawString(YEAR.ToString & "nd", F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
                Case 3
                    myEI_Graphics.DrawString(YEAR.ToString & "rd", F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
                Case Else
                    myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
            End Select

            ' The vertical grid line for this year runs from the y-minimum to the y-maximum.
            Bar_X01 = CType(F9X_Graph + Bar_Left * Cal_X, Integer)
            Bar_X02 = CType(F9X_Graph + Bar_Left * Cal_X, Integer)
            Bar_Y01 = CType(F9Y_Graph + F9Y_MIN * Cal_Y, Integer)
            Bar_Y02 = CType(F9Y_Graph - F9Y_MAX * Cal_Y, Integer)

            myEI_Graphics.DrawLine(Pens.Silver, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)

        Next

        ' The step is one fifth of the top cost, so the loop draws six horizontal lines from 0 up
        ' to F9Y_MAX times 1000. For example, a top of 500 gives steps of 100000.
        Dim step_Tanka As Decimal = F9Y_MAX * 1000 / 5

        For YEAR = 0 To CType(F9Y_MAX * 1000, Double) Step CType(step_Tanka, Double)


            ' The value is formatted as currency, and Mid then starts at the first digit found by
            ' Get_Currency and takes Len - 1 characters. For example, "$100,000.00" becomes
            ' "100,000.00".
            myString = YEAR.ToString("C")

            ' The width is measured with an extra "0" and the text is drawn after a leading space,
            ' so the label ends to the left of the y axis.
            Bar_X01 = CType(F9X_Graph - F9X_MIN * Cal_X - myEI_Graphics.MeasureString(Mid(myString, Get_Currency(myString), Len(myString) - 1) & "0", F9_GraphFont).Width, Integer)
            Bar_Y01 = CType(F9Y_Graph - YEAR / 1000 * Cal_Y - F9_GraphFont.Height, Integer)
            myEI_Graphics.DrawString(" " & Mid(myString, Get_Currency(myString), Len(myString) - 1), F9_GraphFont, Brushes.Black, CType(Bar_X01, Single), Bar_Y01)

            Bar_X01 = CType(F9X_Graph + F9X_MIN * Cal_X, Integer)
            Bar_X02 = CType(F9X_Graph + F9X_MAX * Cal_X, Integer)
            Bar_Y01 = CType(F9Y_Graph - YEAR / 1000 * Cal_Y, Integer)
            Bar_Y02 = CType(F9Y_Graph - YEAR / 1000 * Cal_Y, Integer)
            myEI_Graphics.DrawLine(Pens.Silver, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)
        Next

        ' The black x axis runs along the cost-zero line (F9Y_MIN), from the first tick to the
        ' last.
        Bar_X01 = CType(F9X_Graph + F9X_MIN * Cal_X, Integer)
        Bar_X02 = CType(F9X_Graph + F9X_MAX * Cal_X, Integer)
        Bar_Y01 = CType(F9Y_Graph - F9Y_MIN * Cal_Y, Integer)
        Bar_Y02 = CType(F9Y_Graph - F9Y_MIN * Cal_Y, Integer)

        myEI_Graphics.DrawLine(Pens.Black, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)

        myString = Caption_Change2("Year")

        Bar_X01 = CType(F9X_Graph + (F9X_MAX * Cal_X - myEI_Graphics.MeasureString(myString, F9_GraphFont).Width), Integer)
        Bar_Y01 = CType(F9Y_Graph - F9Y_MIN * Cal_Y - F9_GraphFont.Height, Integer)
        myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)

        ' The black y axis is drawn at F9X_MIN, from the zero line to the top of the plot.
        Bar_X01 = CType(F9X_Graph + F9X_MIN * Cal_X, Integer)
        Bar_X02 = CType(F9X_Graph + F9X_MIN * Cal_X, Integer)
        Bar_Y01 = CType(F9Y_Graph - F9Y_MIN * Cal_Y, Integer)
        Bar_Y02 = CType(F9Y_Graph - F9Y_MAX * Cal_Y, Integer)
        myEI_Graphics.DrawLine(Pens.Black, Bar_X01, Bar_Y01, Bar_X02, Bar_Y02)

        ' The currency symbol is taken from Price_Data(0) and placed above the y axis. This is
        ' needed because the axis labels above had their symbol removed.
        myString = Price_Data(0).Currency_Symbol

        Bar_X01 = CType(F9X_Graph - myEI_Graphics.MeasureString(myString, F9_GraphFont).Width, Single)
        Bar_Y01 = CType(F9YT_Height * Cal_Y - F9_GraphFont.Height * 2 - 2, Integer)
        myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)

        ' The legend runs along the bottom edge in the order red, blue and light green. Each dot
        ' is followed by its caption, and each next dot is offset by the measured width of the
        ' previous caption padded with four spaces.
        Bar_X01 = CType(F9X_Graph + F9X_MIN * Cal_X - F9Circle_r, Integer)
        Bar_Y01 = CType(p.Height - F9_GraphFont.Height / 2 - F9Circle_r, Integer)
        myEI_Graphics.FillEllipse(Brushes.Red, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

        myString = Caption_Change2("Miralin")

        Bar_X01 = CType(F9X_Graph + F9Circle_Size + F9X_MIN * Cal_X, Integer)
        Bar_Y01 = CType(p.Height - F9_GraphFont.Height, Integer)
        myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
        ' The blue dot is placed after the first caption's measured width. The light-green dot and
        ' caption below are drawn even when the sensible series itself is hidden.
        Bar_X01 = CType(Bar_X01 + (myEI_Graphics.MeasureString("    " & myString, F9_GraphFont).Width - F9Circle_r), Single)
        Bar_Y01 = CType(p.Height - F9_GraphFont.Height / 2 - F9Circle_r, Integer)
        myEI_Graphics.FillEllipse(Brushes.Blue, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

        myString = Caption_Change2("Conventional Vent.")

        ' The x offsets are added to the running Bar_X01, so a longer caption pushes every later
        ' legend item to the right.
        Bar_X01 = CType(Bar_X01 + (F9Circle_Size + F9X_MIN * Cal_X), Integer)
        Bar_Y01 = CType(p.Height - F9_GraphFont.Height, Integer)
        myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)
        Bar_X01 = CType(Bar_X01 + (F9X_MIN * Cal_X + myEI_Graphics.MeasureString("    " & myString, F9_GraphFont).Width - F9Circle_r), Integer)
        Bar_Y01 = CType(p.Height - F9_GraphFont.Height / 2 - F9Circle_r, Integer)


        myEI_Graphics.FillEllipse(Brushes.LightGreen, Bar_X01, Bar_Y01, F9Circle_Size, F9Circle_Size)

        myString = Caption_Change2("Sensible heat exchanger")

        Bar_X01 = CType(Bar_X01 + (F9Circle_Size + F9X_MIN * Cal_X), Integer)
        Bar_Y01 = CType(p.Height - F9_GraphFont.Height, Integer)
        myEI_Graphics.DrawString(myString, F9_GraphFont, Brushes.Black, Bar_X01, Bar_Y01)

        ' The PictureBox keeps the bitmap, and Diagram_F9 later copies it and replaces it.
        p.Image = myEI_BMP


        myEI_Graphics.Dispose()
        myEI_Graphics = Nothing
        myEI_BMP = Nothing

        p = Nothing

    End Sub
    ''' <summary>
    ''' Draws the empty load chart on Con: a background in the control's BackColor, vertical grid
    ''' lines every 10 world units, x labels only at both ends, row captions for YEAR 2, 4 and 6, a
    ''' black frame, a title chosen by mode, and a "(kW)" unit label. It uses the same scale and
    ''' translate as Diagram_F10, so the bars drawn later line up with the grid.
    ''' </summary>
    Sub Disp_Diagram_InitF10(ByRef Con As PictureBox, ByRef mode As Short)

        Dim Cal_Y_Top As Integer
        Dim Cal_Y_Bottom As Integer
        Dim MyPen As Pen
        Dim MyPen_B As Pen
        Dim myBrush_W As Brush

        Dim myEI_BMP As Bitmap            '?øê??Ç·î?w?i à ð?i?[?·é î?
        Dim myBMP As Bitmap         'â¤¯?¶ð³·BMP

        Dim myEI_Graphics As Graphics
        Dim myAC_Graphics As Graphics


        Dim Scale_Locale As Integer
        Dim myHorizontal_Locale As Integer
        Dim myString As String
        Dim Calculate As Double
        Dim YEAR As Double

        Dim p As PictureBox = Con

        ' Both bitmaps are new and blank. Any previous image is disposed, because this chart does
        ' not build on earlier drawing.
        myEI_BMP = New Bitmap(p.Width, p.Height)
        myBMP = New Bitmap(p.Width, p.Height)

        myEI_Graphics = Graphics.FromImage(myEI_BMP)
        myAC_Graphics = Graphics.FromImage(myBMP)
        Dim myOld_Image As Image = p.Image
        p.Image = Nothing
        If myOld_Image IsNot Nothing Then myOld_Image.Dispose()
        ' Filling with Con.BackColor makes the chart blend in with its control.
        myBrush_W = New SolidBrush(Con.BackColor)
        myEI_Graphics.FillRectangle(myBrush_W, New Rectangle(0, 0, p.Width, p.Height))

        ' The same scale rule as Diagram_F10, with 1 used when the widths sum to zero.
        If Decimal.Parse(CStr(F10XL_Width + F10X_MIN + F10X_MAX + F10XR_Width)) = 0.0 Then
            Calculate = 1
        Else
            Calculate = p.Width / (F10XL_Width + F10X_MIN + F10X_MAX + F10XR_Width)
        End If


        ' The grid and frame are drawn on myBMP in world coordinates. Text is drawn on myEI_BMP in
        ' pixels.
        myAC_Graphics.ScaleTransform(CType(Calculate, Single), 1)
        myAC_Graphics.TranslateTransform(CType(F10XL_Width + F10X_MIN, Single), F10Y_Graph)
        myEI_Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
        myAC_Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit


        Dim myHorizontal_Locale2 As Integer
        ' The pen is thinned in the same way as in Diagram_F10, so the vertical grid lines stay
        ' about one pixel wide after the x scaling.
        If Abs(Calculate) > 1 Then
            MyPen = New Pen(Brushes.Black, CType(1 / Abs(Calculate), Single))
            MyPen_B = New Pen(Brushes.Silver, CType(1 / Abs(Calculate), Single))
        Else
            MyPen = New Pen(Brushes.Black, 1)
            MyPen_B = New Pen(Brushes.Silver, 1)
        End If

        ' Runs once per kW from 0 to F10X_MAX / 10. For example, with F10X_MAX = 40 there are grid
        ' lines at 0, 10, 20, 30 and 40 units.
        For YEAR = 0 To F10X_MAX / 10

            Scale_Locale = CType(YEAR * F10sngRitu, Integer)

            ' Numbers are drawn only at the first and last grid lines. For example, with F10X_MAX
            ' = 40 only "0" and "4" appear, centred under their lines at the F10Y_Graph baseline.
            If YEAR = 0 OrElse YEAR = F10X_MAX / 10 Then
                Cal_Y_Top = CType(F10X_Graph + (Scale_Locale * Calculate - (myEI_Graphics.MeasureString(YEAR.ToString, p.Font).Width / 2)), Integer)
                myHorizontal_Locale2 = F10Y_Graph
                myEI_Graphics.DrawString(YEAR.ToString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)
            End If

            ' Each grid line runs from the baseline up 160 units to F10Y_MIN - F10Y_MAX. The y
            ' axis is not scaled, so this is 160 pixels.
            Cal_Y_Top = Scale_Locale
            Cal_Y_Bottom = Scale_Locale
            myHorizontal_Locale2 = CType(F10Y_MIN, Integer)
            myHorizontal_Locale = CType(F10Y_MIN - F10Y_MAX, Integer)

            myAC_Graphics.DrawLine(MyPen_B, Cal_Y_Top, myHorizontal_Locale2, Cal_Y_Bottom, myHorizontal_Locale)
        Next YEAR


        ' Row captions sit at F10Y_Graph - YEAR times 20, which for YEAR 2, 4 and 6 matches the
        ' bar rows that Diagram_F10 draws. Each caption is right-aligned to end just left of x =
        ' 90.
        For YEAR = 1 To F10Y_MAX / 10

            Scale_Locale = CType(YEAR * F10sngRitu * 2, Integer)

            ' The measured string includes the YEAR digit and a space, which adds a little padding
            ' between the caption and the plot.
            If YEAR = 2 Then
                myString = Caption_Change2("Miralin")
                Cal_Y_Top = CType(F10X_Graph - myEI_Graphics.MeasureString(YEAR.ToString + myString + " ", p.Font).Width, Single)

                myHorizontal_Locale2 = CType(F10Y_Graph - Scale_Locale - p.Font.Height / 2, Integer)
                myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)
            ElseIf YEAR = 4 Then
                myString = Caption_Change2("Sensible heat")
                Cal_Y_Top = CType(F10X_Graph - myEI_Graphics.MeasureString(YEAR.ToString + myString + " ", p.Font).Width, Single)

                myHorizontal_Locale2 = CType(F10Y_Graph - Scale_Locale - p.Font.Height, Integer)
                myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)

                myString = Caption_Change2("exchanger")
                Cal_Y_Top = CType(F10X_Graph - myEI_Graphics.MeasureString(YEAR.ToString + myString + " ", p.Font).Width, Single)

                myHorizontal_Locale2 = CType(F10Y_Graph - Scale_Locale - p.Font.Height / 3, Integer)
                myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)
            ElseIf YEAR = 6 Then
                myString = Caption_Change2("Conventional")
                Cal_Y_Top = CType(F10X_Graph - myEI_Graphics.MeasureString(YEAR.ToString + myString + " ", p.Font).Width, Single)

                myHorizontal_Locale2 = CType(F10Y_Graph - Scale_Locale - p.Font.Height, Integer)
                myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)

                myString = Caption_Change2("ventilator")
                Cal_Y_Top = CType(F10X_Graph - myEI_Graphics.MeasureString(YEAR.ToString + myString + " ", p.Font).Width, Single)

                myHorizontal_Locale2 = CType(F10Y_Graph - Scale_Locale - p.Font.Height / 3, Integer)
                myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)
            End If

        Next YEAR
        '/*  Å@Åö(20,30)-(50,50)ÉâÉCÉìÇ™à¯Ç©ÇÍÇÈ  Å@*/*/*************************/*/
        Cal_Y_Top = CType(F10X_MIN, Integer)
        ' The four frame lines enclose x from F10X_MIN to F10X_MAX and y from the baseline up to
        ' -F10Y_MAX.
        Cal_Y_Bottom = CType(F10X_MAX, Integer)
        myHorizontal_Locale2 = CType(F10Y_MIN, Integer)
        myHorizontal_Locale = CType(F10Y_MIN, Integer)
        myAC_Graphics.DrawLine(MyPen, Cal_Y_Top, myHorizontal_Locale2, Cal_Y_Bottom, myHorizontal_Locale)

        Cal_Y_Top = CType(F10X_MIN, Integer)
        Cal_Y_Bottom = CType(F10X_MAX, Integer)
        myHorizontal_Locale2 = CType(F10Y_MAX * -1, Integer)
        myHorizontal_Locale = CType(F10Y_MAX * -1, Integer)
        myAC_Graphics.DrawLine(MyPen, Cal_Y_Top, myHorizontal_Locale2, Cal_Y_Bottom, myHorizontal_Locale)

        Cal_Y_Top = CType(F10X_MIN, Integer)
        Cal_Y_Bottom = CType(F10X_MIN, Integer)
        myHorizontal_Locale2 = CType(F10Y_MIN, Integer)
        myHorizontal_Locale = CType(F10Y_MIN - F10Y_MAX, Integer)
        myAC_Graphics.DrawLine(MyPen, Cal_Y_Top, myHorizontal_Locale2, Cal_Y_Bottom, myHorizontal_Locale)

        Cal_Y_Top = CType(F10X_MAX, Integer)
        Cal_Y_Bottom = CType(F10X_MAX, Integer)
        myHorizontal_Locale2 = CType(F10Y_MIN, Integer)
        myHorizontal_Locale = CType(F10Y_MIN - F10Y_MAX, Integer)
        myAC_Graphics.DrawLine(MyPen, Cal_Y_Top, myHorizontal_Locale2, Cal_Y_Bottom, myHorizontal_Locale)

        ' Mode 0 gets the heating title and mode 1 the cooling title, each centred horizontally.
        ' Any other mode draws no title.
        If mode = 0 Then  '??[

            myString = Caption_Change2("Outdoor air load Heating(Winter)")
            Cal_Y_Top = CType(p.Width / 2 - myEI_Graphics.MeasureString(myString, p.Font).Width / 2, Integer)
            myHorizontal_Locale2 = CType(F10YT_Height + p.Font.Height / 2, Integer)
            myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)

        ElseIf mode = 1 Then   '??[

            myString = Caption_Change2("Outdoor air load Cooling(Summer)")
            Cal_Y_Top = CType(p.Width / 2 - myEI_Graphics.MeasureString(myString, p.Font).Width / 2, Integer)
            myHorizontal_Locale2 = CType(F10YT_Height + p.Font.Height / 2, Integer)
            myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)

        End If

        ' The unit label is placed near the bottom right, a margin's height above the bottom edge.
        myString = "(kW)"
        Cal_Y_Top = CType(p.Width - F10X_Graph - myEI_Graphics.MeasureString(YEAR.ToString + myString, p.Font).Width / 2, Single)
        myHorizontal_Locale2 = CType(p.Height - p.Font.Height - F10YT_Height, Integer)
        myEI_Graphics.DrawString(myString, p.Font, Brushes.Black, Cal_Y_Top, myHorizontal_Locale2)

        Cal_Y_Top = 0
        myHorizontal_Locale2 = CType(F10YB_Height, Integer)

        ' The grid layer is laid onto the background with a vertical offset of F10YB_Height, which
        ' is -3, so it sits 3 pixels higher than the text.
        myEI_Graphics.DrawImage(myBMP, Cal_Y_Top, myHorizontal_Locale2)

        p.Image = myEI_BMP

        myBrush_W.Dispose()
        myAC_Graphics.Dispose()
        myEI_Graphics.Dispose()
        myBMP.Dispose()
        MyPen.Dispose()
        MyPen_B.Dispose()

        myBrush_W = Nothing
        myAC_Graphics = Nothing
        myEI_Graphics = Nothing
        myBMP = Nothing
        myEI_BMP = Nothing
        MyPen = Nothing
        MyPen_B = Nothing
        p = Nothing

    End Sub
    ''' <summary>
    ''' Writes the Form8 result labels from Outp_Heating and Outp_Cooling, then redraws both load
    ''' charts. Heating (labels 20, 22 and 24) goes to Picture1(0) and cooling (labels 21, 23 and
    ''' 25) to Picture1(1). The labels must be written before the charts, because Diagram_InitF10
    ''' and Diagram_F10 read their values back.
    ''' </summary>
    Sub Form10_Change()
        Dim Load_Value As Double
        Dim Recovered_Value As Double

        With Form8

            ' When GT_Temperature is 0 the supply temperature is shown unconverted. Any other
            ' value passes it through Temperature_Change first.
            If GT_Temperature = 0 Then
                .Label3(14).Text = CType(Outp_Heating.Su_Air_Temp, Double).ToString
            Else
                .Label3(14).Text = CType(Temperature_Change(Outp_Heating.Su_Air_Temp), Double).ToString
            End If

            ' Fix(x * 10 + 0.5) / 10 rounds to one decimal, with halves going up for non-negative
            ' values. For example, 45.25 becomes 45.3.
            .Label3(15).Text = CType(Fix(Outp_Heating.Su_Air_RH * 10 + 0.5) / 10, Double).ToString

            ' Enthalpy is shown unconverted when GT_Enthalpy is 0 and converted when it is 1 or 2.
            ' For any other value the label keeps its previous text.
            If GT_Enthalpy = 0 Then
                .Label3(16).Text = CType(Fix(Outp_Heating.Su_Air_Enthalpy * 10 + 0.5) / 10, Double).ToString
            ElseIf GT_Enthalpy = 1 Or GT_Enthalpy = 2 Then
                .Label3(16).Text = CType(Fix(Enthalpy_Change(Outp_Heating.Su_Air_Enthalpy) * 10 + 0.5) / 10, Double).ToString
            End If


            ' Heating loads are the indoor enthalpy minus the enthalpy of each air state, times
            ' 1.2 and G_Cal_SAV, divided by 3600, and rounded to 2 decimals. For example, (38 -
            ' 30) times 1.2 times 250 / 3600 gives 0.67.
            Load_Value = (Outp_Heating.In_Enthalpy - Outp_Heating.Su_Air_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(20).Text = CType(Fix(Load_Value / 3600 * 100 + 0.5) / 100, Double).ToString
            Load_Value = (Outp_Heating.In_Enthalpy - Outp_Heating.Exch_Air_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(22).Text = CType(Fix(Load_Value / 3600 * 100 + 0.5) / 100, Double).ToString
            Load_Value = (Outp_Heating.In_Enthalpy - Outp_Heating.Vent_Air_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(24).Text = CType(Fix(Load_Value / 3600 * 100 + 0.5) / 100, Double).ToString
            ' The recovered figure is the supply-air enthalpy minus the outdoor enthalpy, so
            ' heating recovery is positive when the supply air is warmer than the outdoor air.
            Recovered_Value = (Outp_Heating.Su_Air_Enthalpy - Outp_Heating.Out_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(26).Text = CType(Fix(Recovered_Value / 3600 * 100 + 0.5) / 100, Double).ToString

            ' This is the reduced load as a whole-number percentage of the conventional load. For
            ' example, 1.25 / 3.40 gives "37". When the conventional load is zero the label keeps
            ' its old text, which avoids dividing by zero.
            If Converter2.mToDouble(.Label3(24).Text) <> 0 Then
                .Label3(28).Text = ((Converter2.mToDouble(.Label3(20).Text) / Converter2.mToDouble(.Label3(24).Text)) * 100).ToString("#####0")
            End If

            ' The exchange efficiencies are shown rounded to one decimal.
            .Label3(30).Text = CType(Fix(G_Cal_TempExch * 10 + 0.5) / 10, Double).ToString
            .Label3(32).Text = CType(Fix(G_Cal_EnthExch_Heat * 10 + 0.5) / 10, Double).ToString

            If GT_Temperature = 0 Then
                .Label3(17).Text = CType(Outp_Cooling.Su_Air_Temp, Double).ToString
            Else
                .Label3(17).Text = CType(Temperature_Change(Outp_Cooling.Su_Air_Temp), Double).ToString
            End If

            .Label3(18).Text = CType(Fix(Outp_Cooling.Su_Air_RH * 10 + 0.5) / 10, Double).ToString

            If GT_Enthalpy = 0 Then
                .Label3(19).Text = CType(Fix(Outp_Cooling.Su_Air_Enthalpy * 10 + 0.5) / 10, Double).ToString
            ElseIf GT_Enthalpy = 1 Or GT_Enthalpy = 2 Then
                .Label3(19).Text = CType(Fix(Enthalpy_Change(Outp_Cooling.Su_Air_Enthalpy) * 10 + 0.5) / 10, Double).ToString
            End If

            ' Cooling subtracts the other way, each air state minus the indoor enthalpy, so a
            ' cooling load is positive when the incoming air is more humid or warmer than the
            ' room.
            Load_Value = (Outp_Cooling.Su_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(21).Text = CType(Fix(Load_Value / 3600 * 100 + 0.5) / 100, Double).ToString
            Load_Value = (Outp_Cooling.Exch_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(23).Text = CType(Fix(Load_Value / 3600 * 100 + 0.5) / 100, Double).ToString
            Load_Value = (Outp_Cooling.Vent_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(25).Text = CType(Fix(Load_Value / 3600 * 100 + 0.5) / 100, Double).ToString
            ' Cooling recovery is the outdoor enthalpy minus the supply enthalpy.
            Recovered_Value = (Outp_Cooling.Out_Enthalpy - Outp_Cooling.Su_Air_Enthalpy) * 1.2 * G_Cal_SAV
            .Label3(27).Text = CType(Fix(Recovered_Value / 3600 * 100 + 0.5) / 100, Double).ToString

            If Converter2.mToDouble(.Label3(25).Text) <> 0 Then
                .Label3(29).Text = ((Converter2.mToDouble(.Label3(21).Text) / Converter2.mToDouble(.Label3(25).Text)) * 100).ToString("#####0")
            End If

            .Label3(31).Text = CType(Fix(G_Cal_TempExch_Cool * 10 + 0.5) / 10, Double).ToString
            .Label3(33).Text = CType(Fix(G_Cal_EnthExch_Cool * 10 + 0.5) / 10, Double).ToString
            ' lblEnthalpy 0 to 3 show the outdoor and indoor enthalpies for heating and cooling,
            ' using the same GT_Enthalpy rule as the supply labels.
            If GT_Enthalpy = 0 Then
                .lblEnthalpy(0).Text = CType(Fix(Outp_Heating.Out_Enthalpy * 10 + 0.5) / 10, Double).ToString
            ElseIf GT_Enthalpy = 1 Or GT_Enthalpy = 2 Then
                .lblEnthalpy(0).Text = CType(Fix(Enthalpy_Change(Outp_Heating.Out_Enthalpy) * 10 + 0.5) / 10, Double).ToString
            End If
            If GT_Enthalpy = 0 Then
                .lblEnthalpy(1).Text = CType(Fix(Outp_Cooling.Out_Enthalpy * 10 + 0.5) / 10, Double).ToString
            ElseIf GT_Enthalpy = 1 Or GT_Enthalpy = 2 Then
                .lblEnthalpy(1).Text = CType(Fix(Enthalpy_Change(Outp_Cooling.Out_Enthalpy) * 10 + 0.5) / 10, Double).ToString
            End If
            If GT_Enthalpy = 0 Then
                .lblEnthalpy(2).Text = CType(Fix(Outp_Heating.In_Enthalpy * 10 + 0.5) / 10, Double).ToString
            ElseIf GT_Enthalpy = 1 Or GT_Enthalpy = 2 Then
                .lblEnthalpy(2).Text = CType(Fix(Enthalpy_Change(Outp_Heating.In_Enthalpy) * 10 + 0.5) / 10, Double).ToString
            End If
            If GT_Enthalpy = 0 Then
                .lblEnthalpy(3).Text = CType(Fix(Outp_Cooling.In_Enthalpy * 10 + 0.5) / 10, Double).ToString
            ElseIf GT_Enthalpy = 1 Or GT_Enthalpy = 2 Then
                .lblEnthalpy(3).Text = CType(Fix(Enthalpy_Change(Outp_Cooling.In_Enthalpy) * 10 + 0.5) / 10, Double).ToString
            End If
        End With
        ' For each chart the order matters. Diagram_InitF10 sets the extents and font,
        ' Disp_Diagram_InitF10 draws the background image, and Diagram_F10 copies that image and
        ' adds the bars.
        Diagram_InitF10(Form8.Picture1(0), Form8.Label3, 0)
        Disp_Diagram_InitF10(Form8.Picture1(0), 0)  '?C¢oölÉOÉâÉtï`âÊ
        Diagram_F10(Form8, Form8.Picture1(0), Form8.Label3, 0)

        Diagram_InitF10(Form8.Picture1(1), Form8.Label3, 1)
        Disp_Diagram_InitF10(Form8.Picture1(1), 1)  '?C¢oölÉOÉâÉtï`âÊ
        Diagram_F10(Form8, Form8.Picture1(1), Form8.Label3, 1)

    End Sub
    ''' <summary>
    ''' Refreshes the airflow box only while it is read-only. In that state it shows G_Cal_SAV
    ''' rounded to a whole number, converted by Airflow_Change when GT_Airflow is not 0.
    ''' </summary>
    Sub Form8_Change()

        With Form8
            If .Text1(0).ReadOnly = True Then
                If GT_Airflow = 0 Then
                    .Text1(0).Text = Fix(G_Cal_SAV + 0.5).ToString
                Else
                    .Text1(0).Text = Fix(Airflow_Change(G_Cal_SAV) + 0.5).ToString
                End If
            End If
        End With

    End Sub
    ''' <summary>
    ''' Returns the 1-based position of the first character from "0" to "9", or 0 when there is
    ''' none. For example, "$1,234" gives 2. Callers pass this position to Mid so that a leading
    ''' currency symbol is dropped.
    ''' </summary>
    Function Get_Currency(ByRef S_Price As String) As Short

        Dim i As Short
        Dim Position As Short = 0
        Dim Character As String

        ' The scan stops at the first digit found, so any digits after it do not change the
        ' result.
        For i = 1 To Len(S_Price)
            Character = Mid(S_Price, i, 1)
            If Character >= "0" And Character <= "9" Then
                Position = i
                Exit For
            End If
        Next i

        Return Position

    End Function
    ''' <summary>
    ''' Fills the Form9 labels with the recovered kW, operating hours, yearly savings, yearly
    ''' running costs and purchase prices, and computes G_Cal_EleCost, G_Cal_EleCost1 and
    ''' G_Cal_EleCost2. It then calls Diagram_InitF9, which runs Payback_Cal. The chart is drawn
    ''' only when a payback year of 30 or less is found.
    ''' </summary>
    Sub Form9_Change()

        Dim S_Price As String
        Dim Value1 As Double
        Dim Value2 As Double

        ' Returns at once when Form9's first label does not exist, so none of the globals or the
        ' chart are touched.
        If Form9.Label3(0) Is Nothing Then Exit Sub

        With Form9

            .Label3(0).Text = Outp_Heating.Recoverd.ToString
            .Label3(1).Text = Outp_Cooling.Recoverd.ToString

            .Label3(2).Text = (Outp_Heating.Recoverd + Outp_Cooling.Recoverd).ToString

            .Label4(0).Text = Outp_Heating.OP_Time.ToString
            .Label4(1).Text = Outp_Cooling.OP_Time.ToString

            .Label4(2).Text = (Outp_Heating.OP_Time + Outp_Cooling.OP_Time).ToString
            ' The saving is the energy cost times the recovered kW divided by COP, times the
            ' operating hours, rounded to a whole amount. A zero COP shows "0" instead of dividing
            ' by zero.
            If Inp_Heating.Cop = 0 Then
                S_Price = "0"
            Else
                S_Price = Fix(Inp_Heating.Energy_Cost * (Outp_Heating.Recoverd / Inp_Heating.Cop) * Outp_Heating.OP_Time + 0.5).ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C
            End If

            ' The currency string is cut from its first digit for Len - 1 characters, which
            ' removes a one-character leading symbol.
            .Label5(0).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)

            If Inp_Cooling.Cop = 0 Then
                S_Price = "0"
            Else
                S_Price = Fix(Inp_Cooling.Energy_Cost * (Outp_Cooling.Recoverd / Inp_Cooling.Cop) * Outp_Cooling.OP_Time + 0.5).ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C
            End If

            .Label5(1).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
            ' The total is the sum of the two separately rounded seasonal savings. It is shown as
            ' "0" if either COP is zero.
            If Inp_Heating.Cop = 0 Or Inp_Cooling.Cop = 0 Then
                S_Price = "0"
            Else
                S_Price = (Fix(Inp_Heating.Energy_Cost * (Outp_Heating.Recoverd / Inp_Heating.Cop) * Outp_Heating.OP_Time + 0.5) + Fix(Inp_Cooling.Energy_Cost * (Outp_Cooling.Recoverd / Inp_Cooling.Cop) * Outp_Cooling.OP_Time + 0.5)).ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C
            End If

            .Label5(2).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
            ' Running cost for the red series, based on the supply-air loads in kW (enthalpy
            ' difference times 1.2 times G_Cal_SAV, divided by 3600). For example, a load of 0.667
            ' kW over 2000 hours at a cost of 30 with COP 3 costs about 13333 a year.
            Value1 = (Outp_Heating.In_Enthalpy - Outp_Heating.Su_Air_Enthalpy) * 1.2 * G_Cal_SAV
            Value2 = (Outp_Cooling.Su_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV

            Value1 = Value1 / 3600
            Value2 = Value2 / 3600
            ' If either COP is zero, all three yearly costs become zero.
            If Inp_Heating.Cop = 0 Or Inp_Cooling.Cop = 0 Then
                G_Cal_EleCost = 0
            Else
                G_Cal_EleCost = Outp_Heating.OP_Time * Value1 * (Inp_Heating.Energy_Cost / Inp_Heating.Cop) + Outp_Cooling.OP_Time * Value2 * (Inp_Cooling.Energy_Cost / Inp_Cooling.Cop)
            End If
            ' Fix truncates the yearly cost only for display. The stored G_Cal_EleCost keeps its
            ' fractional part for Payback_Cal.
            S_Price = Fix(G_Cal_EleCost).ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C

            .Label6(0).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
            ' The second series uses the loads with sensible exchange only (Exch_Air enthalpies).
            Value1 = (Outp_Heating.In_Enthalpy - Outp_Heating.Exch_Air_Enthalpy) * 1.2 * G_Cal_SAV
            Value2 = (Outp_Cooling.Exch_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV

            Value1 = Value1 / 3600
            Value2 = Value2 / 3600
            If Inp_Heating.Cop = 0 Or Inp_Cooling.Cop = 0 Then
                G_Cal_EleCost1 = 0
            Else
                G_Cal_EleCost1 = Outp_Heating.OP_Time * Value1 * (Inp_Heating.Energy_Cost / Inp_Heating.Cop) + Outp_Cooling.OP_Time * Value2 * (Inp_Cooling.Energy_Cost / Inp_Cooling.Cop)
            End If
            S_Price = Fix(G_Cal_EleCost1).ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C

            .Label6(1).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
            ' The third series uses the loads with no recovery (Vent_Air, which is the outdoor
            ' state), giving the conventional ventilator's yearly cost.
            Value1 = (Outp_Heating.In_Enthalpy - Outp_Heating.Vent_Air_Enthalpy) * 1.2 * G_Cal_SAV
            Value2 = (Outp_Cooling.Vent_Air_Enthalpy - Outp_Cooling.In_Enthalpy) * 1.2 * G_Cal_SAV

            Value1 = Value1 / 3600
            Value2 = Value2 / 3600
            If Inp_Heating.Cop = 0 Or Inp_Cooling.Cop = 0 Then
                G_Cal_EleCost2 = 0
            Else
                G_Cal_EleCost2 = Outp_Heating.OP_Time * Value1 * (Inp_Heating.Energy_Cost / Inp_Heating.Cop) + Outp_Cooling.OP_Time * Value2 * (Inp_Cooling.Energy_Cost / Inp_Cooling.Cop)
            End If
            S_Price = Fix(G_Cal_EleCost2).ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C

            .Label6(2).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)

            ' Label7(1) to Label7(3) show the three purchase prices, with the currency symbol
            ' stripped in the same way.
            S_Price = G_Cal_Price.ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C
            .Label7(1).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
            S_Price = G_Cal_Price1.ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C
            .Label7(2).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
            S_Price = G_Cal_Price2.ToString("C") 'C ÌOÉº??Ô©çwèµ½ØÌss?©ç¶?C
            .Label7(3).Text = Mid(S_Price, Get_Currency(S_Price), Len(S_Price) - 1)
        End With


        ' Diagram_InitF9 recomputes G_Cal_PaybackYear before the check below, so the check always
        ' uses the result for the costs just computed.
        Diagram_InitF9(Form9, Form9.Picture1)

        If G_Cal_PaybackYear <= 30 Then

            Disp_Diagram_InitF9(Form9.Picture1)
            Diagram_F9(Form9.Picture1)

        End If

    End Sub
    ''' <summary>
    ''' Runs Payback_Cal, then either shows "Can Not PayBack" or sets the payback chart extents and
    ''' margins. The top of the y axis is rounded to a value that is easy to read. F9_GraphFont is
    ''' recreated on every path except the zero-cost exit, which skips it.
    ''' </summary>
    Sub Diagram_InitF9(ByRef Frm As Object, ByRef Con As Object)

        Dim Price_Max_Temp As Decimal

        ' Payback_Cal reads the yearly costs that Form9_Change has just stored.
        Payback_Cal()

        If G_Cal_PaybackYear > 30 Then
            Frm.Label9(3).Visible = True
            Frm.Label9(3).Text = "Can Not PayBack"
        Else
            Frm.Label9(3).Visible = False

            F9X_MIN = 0
            ' One extra year is plotted past the payback year, so the crossing point is not at the
            ' edge of the chart. For example, a payback of 4 years gives 50 units.
            F9X_MAX = (G_Cal_PaybackYear + 1) * 10  'X ???Ì????l
            F9Y_MIN = 0

            ' The y maximum is the larger of the red and blue cumulative costs at the last plotted
            ' year.
            If (G_Cal_Price + G_Cal_EleCost * (G_Cal_PaybackYear + 1)) > (G_Cal_Price2 + G_Cal_EleCost2 * (G_Cal_PaybackYear + 1)) Then
                Price_Max_Temp = G_Cal_Price + G_Cal_EleCost * (G_Cal_PaybackYear + 1)
            Else
                Price_Max_Temp = G_Cal_Price2 + G_Cal_EleCost2 * (G_Cal_PaybackYear + 1)
            End If

            ' A zero maximum sets the payback year to 31 and leaves the extents and font as they
            ' were, so Form9_Change will not draw the chart.
            If Price_Max_Temp = 0 Then
                G_Cal_PaybackYear = 31
                Frm.Label9(3).Visible = True
                Frm.Label9(3).Text = "Can Not PayBack"
                GoTo Exit_Sub
            Else
                ' If rounding the first two digits changes the leading digit, the top becomes that
                ' leading digit plus one followed by zeros. For example, 467000 becomes 500000.
                ' Otherwise the top becomes the leading digit and a 5 followed by zeros, so 423000
                ' becomes 450000.
                If Converter2.mToDouble(Left(Price_Max_Temp.ToString, 1)) <> Fix(Converter2.mToDecimal(Left(Price_Max_Temp.ToString, 2)) / 10 + 0.5) Then
                    Price_Max_Temp = Converter2.mToDecimal(Fix(Converter2.mToDecimal((CDbl(Left(Price_Max_Temp.ToString, 2)) / 10 + 0.5).ToString)) & New String("0"c, Len(Fix(Price_Max_Temp).ToString) - 1))
                Else
                    Price_Max_Temp = Converter2.mToDecimal(Left(Price_Max_Temp.ToString, 1) & "5" & New String("0"c, Len(Fix(Price_Max_Temp).ToString) - 2))
                End If
            End If

            ' Costs are plotted in thousands, so 500000 gives F9Y_MAX = 500. Values above
            ' 1000000000 are capped.
            F9Y_MAX = Price_Max_Temp / 1000
            If F9Y_MAX > 1000000000 Then
                F9Y_MAX = 1000000000
            End If
            ' The left margin is 0.2 times F9X_MAX and the right margin 0.1 times. The top and
            ' bottom margins are each a quarter of F9Y_MAX, so the height covers 1.5 times
            ' F9Y_MAX.
            F9XL_Width = CType(0.2 * F9X_MAX / 10 * 10, Double)
            F9XR_Width = CType(0.1 * F9X_MAX / 10 * 10, Double)
            F9YT_Height = CType((F9Y_MAX / 4), Double)
            F9YB_Height = CType(1 * F9Y_MAX / 4, Double)
        End If
        ' The old font is disposed before it is replaced, so repeated calls do not leak font
        ' handles.
        If F9_GraphFont Is Nothing = False Then
            F9_GraphFont.Dispose()
            F9_GraphFont = Nothing
        End If

        F9_GraphFont = New Font(pFont, 8, FontStyle.Regular) '’ÊíƒtƒHƒ“ƒg

Exit_Sub:
    End Sub
    ''' <summary>
    ''' Sets the load-chart extents from the conventional load in label 24 (mode 0) or label 25
    ''' (mode 1), and recreates F10_GraphFont. It must run before Disp_Diagram_InitF10 and
    ''' Diagram_F10, which both read these fields.
    ''' </summary>
    Sub Diagram_InitF10(ByRef Con As PictureBox, ByRef Con2 As Object, ByRef mode As Short)

        Const Scale_Increment As Decimal = 0.5

        Dim Year_Count As Integer

        F10X_MIN = 0

        If mode = 0 Then
            ' The conventional load is rounded to a whole kW by mToHalfAdjust with zero digits.
            ' For example, 3.4 becomes 3.
            Year_Count = CType(MathExtension.mToHalfAdjust(Converter2.mToDecimal(Con2(24).Text), 0), Integer)
        ElseIf mode = 1 Then
            Year_Count = CType(MathExtension.mToHalfAdjust(Converter2.mToDecimal(Con2(25).Text), 0), Integer)
        End If

        ' One kW of headroom is added, and anything at or below zero is raised to 1, so the axis
        ' is never empty.
        Year_Count = Year_Count + 1

        If Year_Count <= 0 Then
            Year_Count = 1
        End If

        ' For example, 3 + 1 = 4 gives F10X_MAX = 40, a 20-unit left margin and a 4-unit right
        ' margin, for 64 units in total.
        F10X_MAX = Year_Count * 10

        F10XL_Width = CType(0.5 * F10X_MAX / 10 * 10, Double)
        F10XR_Width = CType(0.1 * F10X_MAX / 10 * 10, Double)

        F10Y_MIN = 0
        ' The fixed height of 160 units covers the three bar rows at 40, 80 and 120 units above
        ' the baseline.
        F10Y_MAX = 160

        ' The top margin is 3 and the bottom margin is -3. Disp_Diagram_InitF10 uses the bottom
        ' value as the offset when it composites the grid layer.
        F10YT_Height = 3
        F10YB_Height = -3

        ' The font is replaced on every call, and the previous one is disposed first.
        If F10_GraphFont Is Nothing = False Then
            F10_GraphFont.Dispose()
            F10_GraphFont = Nothing
        End If

        F10_GraphFont = New Font(pFont, 7.5, FontStyle.Regular)

        On Error Resume Next

    End Sub
    ''' <summary>
    ''' Reads the Form8 inputs into Inp_Heating and Inp_Cooling, and finds the selected unit's row
    ''' to set the airflow, efficiencies and prices. It then computes the supply, sensible-only and
    ''' conventional air states for both seasons. Form10_Change and Form9_Change display these
    ''' results, so this must run before either of them.
    ''' </summary>
    Sub LossCal_Caluculation()

        Dim lcnt As Short
        Dim i As Short
        Dim DP As Double

        Dim Enthalpy_Heating_OUT As Double
        Dim Enthalpy_Heating_IN As Double
        Dim Enthalpy_Cooling_OUT As Double
        Dim Enthalpy_Cooling_IN As Double

        With Form8
            ' Pressure is converted back through Pressure_Restore only when GT_Pressure is not 0.
            ' Both indoor and outdoor temperatures always pass through Temperature_Restore.
            If GT_Pressure <> 0 Then
                G_Cal_SSP = Pressure_Restore(Converter2.mToDouble(.Text1(1).Text))   '?ÊØt??¾??XV
            Else
                G_Cal_SSP = Converter2.mToDouble(.Text1(1).Text) '?ÊØt??¾??XV
            End If

            ' Text1(2) and Text1(3) are the indoor temperatures and Text1(16) and Text1(17) the
            ' outdoor ones. In each pair the first is heating and the second cooling.
            Inp_Heating.In_Temp = Temperature_Restore(Converter2.mToDouble(.Text1(2).Text))
            Inp_Cooling.In_Temp = Temperature_Restore(Converter2.mToDouble(.Text1(3).Text))

            Inp_Heating.Out_Temp = Temperature_Restore(Converter2.mToDouble(.Text1(16).Text))
            Inp_Cooling.Out_Temp = Temperature_Restore(Converter2.mToDouble(.Text1(17).Text))
            '?«°¸??Ú×??Ì???¾??XV
            '/*      Ü?Î¹ð?Å·é?*/
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.In_RH = Converter2.mToDouble(.Text1(4).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.In_RH = Converter2.mToDouble(.Text1(5).Text)

            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.Out_RH = Converter2.mToDouble(.Text1(18).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.Out_RH = Converter2.mToDouble(.Text1(19).Text)

            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.Hour_Day = Converter2.mToInteger(.Text1(6).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.Hour_Day = Converter2.mToInteger(.Text1(7).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.Day_Month = Converter2.mToInteger(.Text1(8).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.Day_Month = Converter2.mToInteger(.Text1(9).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.Month_Year = Converter2.mToInteger(.Text1(10).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.Month_Year = Converter2.mToInteger(.Text1(11).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.Energy_Cost = Converter2.mToDouble(.Text1(12).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.Energy_Cost = Converter2.mToDouble(.Text1(13).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Heating.Cop = Converter2.mToDouble(.Text1(14).Text)
            'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            Inp_Cooling.Cop = Converter2.mToDouble(.Text1(15).Text)
        End With
        ' A row must match Def_Hz, or have Hz "*", and match the power-supply voltage before its
        ' model is compared. The first row that matches fully sets the results and ends the loop.
        ' With no match, the G_Cal_ values keep whatever they held before.
        For lcnt = 0 To Unit_Data_Max
            If (Unit_Data(lcnt).Hz = Def_Hz Or Unit_Data(lcnt).Hz = "*") And Unit_Data(lcnt).PowerSupplyV = Val(Def_PowerSupply) Then
                If Unit_Data(lcnt).Model = Trim(G_Cal_Model) Then
                    G_Cal_Hz = Unit_Data(lcnt).Hz
                    ' A row with no notch takes its airflow from Form8.Text1(0), which is filled
                    ' with G_Sele_SA when empty.
                    If Unit_Data(lcnt).Notch = vbNullString Then
                        G_Cal_Notch = vbNullString
                        If Form8.Text1(0).Text = Nothing Then
                            Form8.Text1(0).Text = G_Sele_SA.ToString
                        End If
                        If GT_Airflow = 0 Then
                            G_Cal_SAV = Converter2.mToDouble(Form8.Text1(0).Text)
                        Else
                            G_Cal_SAV = Airflow_Restore(Converter2.mToDouble(Form8.Text1(0).Text))
                        End If
                        ' Efficiencies are looked up at the airflow per unit, G_Cal_SAV /
                        ' G_Cal_UnitQ.
                        G_Cal_TempExch = Exchange_Efficiency("Temp", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                        G_Cal_TempExch_Cool = Exchange_Efficiency("TempC", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                        G_Cal_EnthExch_Heat = Exchange_Efficiency("EnthH", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                        G_Cal_EnthExch_Cool = Exchange_Efficiency("EnthC", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                        ' Prices come from the first Price_Data entry, from 1 to Model_Max, whose
                        ' model matches. Each price is multiplied by the unit count.
                        For i = 1 To Model_Max
                            If Price_Data(i).Model = Unit_Data(lcnt).Model Then
                                'UPGRADE_WARNING: Couldn't resolve default property of object Price_Data(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                G_Cal_Price = CType(Price_Data(i).Price * G_Cal_UnitQ, Decimal)
                                'UPGRADE_WARNING: Couldn't resolve default property of object Price_Data(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                G_Cal_Price1 = CType(Price_Data(i).Price1 * G_Cal_UnitQ, Decimal)
                                'UPGRADE_WARNING: Couldn't resolve default property of object Price_Data(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                G_Cal_Price2 = CType(Price_Data(i).Price2 * G_Cal_UnitQ, Decimal)
                                Exit For
                            End If
                        Next i
                        Exit For
                    Else

                        ' A row with a notch is used only when its NotchName equals G_Cal_Notch.
                        ' Its airflow is the pressure-dependent curve from Real_air_Volume times
                        ' the unit count.
                        If Unit_Data(lcnt).NotchName = G_Cal_Notch Then
                            G_Cal_SAV = Real_air_Volume(lcnt) * G_Cal_UnitQ
                            G_Cal_TempExch = Exchange_Efficiency("Temp", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                            G_Cal_TempExch_Cool = Exchange_Efficiency("TempC", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                            G_Cal_EnthExch_Heat = Exchange_Efficiency("EnthH", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                            G_Cal_EnthExch_Cool = Exchange_Efficiency("EnthC", lcnt, G_Cal_SAV / G_Cal_UnitQ)
                            For i = 1 To Model_Max
                                If Price_Data(i).Model = Unit_Data(lcnt).Model Then
                                    'UPGRADE_WARNING: Couldn't resolve default property of object Price_Data(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    G_Cal_Price = CType(Price_Data(i).Price * G_Cal_UnitQ, Decimal)
                                    'UPGRADE_WARNING: Couldn't resolve default property of object Price_Data(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    G_Cal_Price1 = CType(Price_Data(i).Price1 * G_Cal_UnitQ, Decimal)
                                    'UPGRADE_WARNING: Couldn't resolve default property of object Price_Data(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                                    G_Cal_Price2 = CType(Price_Data(i).Price2 * G_Cal_UnitQ, Decimal)
                                    Exit For
                                End If
                            Next i
                            Exit For
                        End If
                    End If
                End If
            End If
        Next lcnt

        ' These hold X_Humidity's result times 1000, rounded to one decimal, despite their names.
        ' They are passed as the second argument of Enthalpy.
        Enthalpy_Heating_OUT = Fix(X_Humidity(Inp_Heating.Out_Temp, Inp_Heating.Out_RH / 100) * 1000 * 10 + 0.5) / 10
        Enthalpy_Heating_IN = Fix(X_Humidity(Inp_Heating.In_Temp, Inp_Heating.In_RH / 100) * 1000 * 10 + 0.5) / 10

        Outp_Heating.Out_Enthalpy = CType(Enthalpy(Inp_Heating.Out_Temp, Enthalpy_Heating_OUT), Double)
        Outp_Heating.In_Enthalpy = CType(Enthalpy(Inp_Heating.In_Temp, Enthalpy_Heating_IN), Double)

        ' Supply temperature moves from outdoor toward indoor by the efficiency percentage. For
        ' example, outdoor 0, indoor 20 and an efficiency of 70 give 0 - (-20) times 0.7 = 14.0.
        Outp_Heating.Su_Air_Temp = Fix((Inp_Heating.Out_Temp - (Inp_Heating.Out_Temp - Inp_Heating.In_Temp) * (G_Cal_TempExch / 100)) * 10 + 0.5) / 10
        ' Supply enthalpy is interpolated in the same way using the heating enthalpy efficiency,
        ' then rounded to one decimal.
        Outp_Heating.Su_Air_Enthalpy = CType(Fix((Outp_Heating.Out_Enthalpy - (Outp_Heating.Out_Enthalpy - Outp_Heating.In_Enthalpy) * (G_Cal_EnthExch_Heat / 100)) * 10 + 0.5) / 10, Double)

        ' DP comes from the supply air's temperature and enthalpy. The sensible-only relative
        ' humidity below reuses the same DP.
        DP = X_Humidity2(Outp_Heating.Su_Air_Temp, Outp_Heating.Su_Air_Enthalpy)
        'UPGRADE_WARNING: Couldn't resolve default property of object R_Humidity(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Outp_Heating.Su_Air_RH = R_Humidity(Outp_Heating.Su_Air_Temp, DP)
        ' Recovered heat is the supply enthalpy minus the outdoor enthalpy, times 1.2 and
        ' G_Cal_SAV.
        Outp_Heating.Recoverd = CType((Outp_Heating.Su_Air_Enthalpy - Outp_Heating.Out_Enthalpy) * 1.2 * G_Cal_SAV, Double)

        ' The result is divided by 3600 and rounded to one decimal. The operating time that
        ' follows is read again from Text1(6), (8) and (10) and multiplied together, for example
        ' 10 times 20 times 5 = 1000 hours.
        Outp_Heating.Recoverd = Fix(Outp_Heating.Recoverd / 3600 * 10 + 0.5) / 10
        '?c?Ô???Ê
        'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Outp_Heating.OP_Time = Converter2.mToDouble(Form8.Text1(6).Text) * Converter2.mToDouble(Form8.Text1(8).Text) * Converter2.mToDouble(Form8.Text1(10).Text)
        Outp_Heating.Exch_Air_Temp = Fix((Inp_Heating.Out_Temp - (Inp_Heating.Out_Temp - Inp_Heating.In_Temp) * (G_Cal_TempExch / 100)) * 10 + 0.5) / 10

        ' Sensible-only air uses the recovered temperature with the outdoor moisture value, so
        ' only its temperature changes.
        Outp_Heating.Exch_Air_Enthalpy = CType(Enthalpy(Outp_Heating.Exch_Air_Temp, Enthalpy_Heating_OUT), Double)
        'UPGRADE_WARNING: Couldn't resolve default property of object R_Humidity(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Outp_Heating.Exch_Air_RH = R_Humidity(Outp_Heating.Exch_Air_Temp, DP)
        ' The conventional case is simply the outdoor air, with no recovery.
        Outp_Heating.Vent_Air_Temp = Inp_Heating.Out_Temp
        Outp_Heating.Vent_Air_Enthalpy = Outp_Heating.Out_Enthalpy
        Outp_Heating.Vent_Air_RH = Inp_Heating.Out_RH

        ' Cooling repeats the heating steps using the cooling inputs and the cooling efficiencies.
        Enthalpy_Cooling_OUT = Fix(X_Humidity(Inp_Cooling.Out_Temp, Inp_Cooling.Out_RH / 100) * 1000 * 10 + 0.5) / 10
        Enthalpy_Cooling_IN = Fix(X_Humidity(Inp_Cooling.In_Temp, Inp_Cooling.In_RH / 100) * 1000 * 10 + 0.5) / 10

        '?¦¬xCV
        Outp_Cooling.Out_Enthalpy = CType(Enthalpy(Inp_Cooling.Out_Temp, Enthalpy_Cooling_OUT), Double)
        Outp_Cooling.In_Enthalpy = CType(Enthalpy(Inp_Cooling.In_Temp, Enthalpy_Cooling_IN), Double)

        '?có¦??xCV
        Outp_Cooling.Su_Air_Temp = Fix((Inp_Cooling.Out_Temp - (Inp_Cooling.Out_Temp - Inp_Cooling.In_Temp) * (G_Cal_TempExch_Cool / 100)) * 10 + 0.5) / 10

        ' The cooling supply enthalpy uses the cooling enthalpy efficiency and is rounded to one
        ' decimal.
        Outp_Cooling.Su_Air_Enthalpy = Fix((Outp_Cooling.Out_Enthalpy - (Outp_Cooling.Out_Enthalpy - Outp_Cooling.In_Enthalpy) * (G_Cal_EnthExch_Cool / 100)) * 10 + 0.5) / 10
        DP = X_Humidity2(Outp_Cooling.Su_Air_Temp, Outp_Cooling.Su_Air_Enthalpy)
        'UPGRADE_WARNING: Couldn't resolve default property of object R_Humidity(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Outp_Cooling.Su_Air_RH = R_Humidity(Outp_Cooling.Su_Air_Temp, DP)
        ' Cooling recovery is the outdoor enthalpy minus the supply enthalpy, so it is positive
        ' when the supply air carries less enthalpy than the outdoor air.
        Outp_Cooling.Recoverd = CType((Outp_Cooling.Out_Enthalpy - Outp_Cooling.Su_Air_Enthalpy) * 1.2 * G_Cal_SAV, Double)

        Outp_Cooling.Recoverd = Fix(Outp_Cooling.Recoverd / 3600 * 10 + 0.5) / 10

        '??c?Ô???Ê
        'UPGRADE_WARNING: Couldn't resolve default property of object Form8.Text1(x). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Outp_Cooling.OP_Time = Converter2.mToDouble(Form8.Text1(7).Text) * Converter2.mToDouble(Form8.Text1(9).Text) * Converter2.mToDouble(Form8.Text1(11).Text)

        ' The sensible-only cooling temperature uses the same formula as the cooling supply
        ' temperature.
        Outp_Cooling.Exch_Air_Temp = Fix((Inp_Cooling.Out_Temp - (Inp_Cooling.Out_Temp - Inp_Cooling.In_Temp) * (G_Cal_TempExch_Cool / 100)) * 10 + 0.5) / 10

        Outp_Cooling.Exch_Air_Enthalpy = CType(Enthalpy(Outp_Cooling.Exch_Air_Temp, Enthalpy_Cooling_OUT), Double)
        'UPGRADE_WARNING: Couldn't resolve default property of object R_Humidity(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Outp_Cooling.Exch_Air_RH = R_Humidity(Outp_Cooling.Exch_Air_Temp, DP)
        Outp_Cooling.Vent_Air_Temp = Inp_Cooling.Out_Temp
        Outp_Cooling.Vent_Air_Enthalpy = Outp_Cooling.Out_Enthalpy
        Outp_Cooling.Vent_Air_RH = Inp_Cooling.Out_RH
    End Sub
    ''' <summary>
    ''' Returns the airflow for one Unit_Data row at static pressure G_Cal_SSP, from the quartic
    ''' A·p⁴ + B·p³ + C·p² + D·p + E. For example, with A to C at zero, D = -2, E = 300 and p = 50,
    ''' the result is 200.
    ''' </summary>
    Function Real_air_Volume(ByRef Cnt As Short) As Double

        Dim DP As Double

        Dim sngDP As Double

        ' The curve is used unless Bunrui is 1 and the pressure exceeds HighPressure. In that case
        ' the airflow is 0.
        If Not (Converter2.mToDouble(Unit_Data(Cnt).Bunrui) = 1) Or (Converter2.mToDouble(Unit_Data(Cnt).Bunrui) = 1 And G_Cal_SSP <= Unit_Data(Cnt).HighPressure) Then
            DP = G_Cal_SSP
            sngDP = Unit_Data(Cnt).QuoramA * DP ^ 4 + Unit_Data(Cnt).QuoramB * DP ^ 3 + Unit_Data(Cnt).QuoramC * DP ^ 2 + Unit_Data(Cnt).QuoramD * DP + Unit_Data(Cnt).QuoramE
        Else
            sngDP = 0
        End If

        ' Negative curve results are clamped to 0, so the airflow is never below zero.
        If sngDP < 0 Then sngDP = 0

        Real_air_Volume = CType(sngDP, Double)

    End Function
    ''' <summary>
    ''' Finds the first whole year in which the red cumulative cost (price + yearly cost times
    ''' years) falls below the blue one. The result goes in G_Cal_PaybackYear, which is capped at
    ''' 31.
    ''' </summary>
    Sub Payback_Cal()

        Dim i As Integer

        Dim Y_Price1 As Decimal
        Dim Y_Price2 As Decimal
        Dim Y_Price3 As Decimal

        i = 0
        ' 31 means no payback. It remains the result when the loop exits early.
        G_Cal_PaybackYear = 31
        '/*******Original**********/

        Do
            ' If any of the three yearly costs is zero the loop exits before its first pass, and
            ' G_Cal_PaybackYear stays at 31. Form9_Change sets all three to zero
            ' whenever either COP is zero.
            If G_Cal_EleCost = 0 Then Exit Do '?d?·¿????Æz
            If G_Cal_EleCost1 = 0 Then Exit Do '?d?·¿????Æz
            If G_Cal_EleCost2 = 0 Then Exit Do '?d?·¿????Æz
            i = i + 1

            ' For example, a price of 500000 with a yearly cost of 20000, against 300000 with
            ' 80000, gives 520000 vs 380000 in year 1, 560000 vs 540000 in year 3 and 580000 vs
            ' 620000 in year 4, so the payback is 4.
            Y_Price1 = G_Cal_Price + G_Cal_EleCost * i
            Y_Price2 = G_Cal_Price1 + G_Cal_EleCost1 * i
            Y_Price3 = G_Cal_Price2 + G_Cal_EleCost2 * i

            ' The comparison is strict, so a year where the two totals are equal is not yet
            ' counted as payback.
            If Y_Price1 < Y_Price3 Then
                G_Cal_PaybackYear = i

                Exit Do
            End If
            ' After year 30 the loop stops with i = 31, which Form9_Change and Diagram_InitF9
            ' treat as no payback.
            If i > 30 Then
                G_Cal_PaybackYear = i

                Exit Do
            End If
        Loop

    End Sub

End Module
