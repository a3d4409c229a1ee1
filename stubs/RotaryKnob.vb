' Stand-in for the rotary knob user control (knob.UserControl1) of SRWindow, Metronome and ETMovement.
Namespace knob
    Public Class UserControl1
        Inherits System.Windows.Forms.UserControl
        Public Property level As Double
        Public Property myscale As Double = 1
        Public Property min_ang As Integer
        Public Property max_ang As Integer = 315
        Public Property cur_ang As Integer
        Public Property labeler As Boolean
        Public Property islocked As Boolean
        Public Property haslimits As Boolean
    End Class
End Namespace

Namespace Seansoft.RotaryKnob
    Friend Module RotaryKnobNamespace
    End Module
End Namespace

Namespace Seansvolknob
    Friend Module VolKnobNamespace
    End Module
End Namespace
