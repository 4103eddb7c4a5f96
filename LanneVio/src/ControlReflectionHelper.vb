Imports System.Reflection

''' <summary>
''' Switches on double buffering for a control whose DoubleBuffered property is protected, so
''' panels that are redrawn often do not flicker.
''' </summary>
Public Module ControlReflectionHelper

    Public Sub mEnableDoubleBuffering(ByVal control As Control, ByVal enabled As Boolean)
        Dim prop As PropertyInfo = GetType(Control).GetProperty("DoubleBuffered", BindingFlags.Instance Or BindingFlags.NonPublic)
        prop.SetValue(control, enabled, Nothing)
    End Sub

End Module
