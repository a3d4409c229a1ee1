Imports System.Reflection

' Reaches a form's private routines and fields, and raises a control's protected On<Event> as a
' real mouse, click or the control itself would.
Module Reflect
    Function Run(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Sub Raise(ByVal c As Control, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        c.GetType().GetMethod("On" & name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {If(e, EventArgs.Empty)})
    End Sub
End Module
