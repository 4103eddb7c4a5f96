' Declares the designer half of Form2: a tooltip, five panels and private size, flag and length
' fields, with no logic of its own.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these panels and attach handlers to
    ''' their events with Handles clauses.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlRoomConditions As System.Windows.Forms.Panel
    Friend WithEvents pnlInletHeater As System.Windows.Forms.Panel
    Friend WithEvents pnlSupplyAir As System.Windows.Forms.Panel
    Friend WithEvents pnlOutdoorAir As System.Windows.Forms.Panel

    ''' <summary>
    ''' These Doubles start at 0 until some code assigns them.
    ''' </summary>
    Dim Orn_Height As Double
    Dim Orn_Width As Double
    Dim Orn_HReet As Double
    Dim Orn_WReet As Double
    Dim Orn_FReet As Double

    Dim Change_Flg As Short '変更ＦＬＧ

    Dim mlngRecordLen As Integer ' ｶｽﾀﾑ

    Dim mvarShowDialog As Boolean
End Class
