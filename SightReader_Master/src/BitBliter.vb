' The screen-copy helper that QuickChords and SRWindow create; they call none of its members.
Public Class BitBliter
End Class
