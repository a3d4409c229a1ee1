' Stand-in for the vendor's VBOLock licence ActiveX control (IActiveFormX) behind AxVBOLock.AxLockIt, which has
' no COM under Mono. It always refuses: GetTrialStatus answers 1 (not bought) whatever it sees, never a trial or
' registered state (-1, 4, 6), and it registers nothing and offers no unlock code.
Public Class LicenceControl
    Implements VBOLock.IActiveFormX

    Public Property Visible As Boolean Implements VBOLock.IActiveFormX.Visible
    Public Property Active As Boolean Implements VBOLock.IActiveFormX.Active
    Public Property Enabled As Boolean = True Implements VBOLock.IActiveFormX.Enabled
    Public Property ProductID As String = "" Implements VBOLock.IActiveFormX.ProductID
    Public Property MakeLicense As Boolean Implements VBOLock.IActiveFormX.MakeLicense
    Public Property Hidden As Boolean Implements VBOLock.IActiveFormX.Hidden
    Public Property optkey As String = "" Implements VBOLock.IActiveFormX.optkey
    Public Property SetButton1Text As String = "" Implements VBOLock.IActiveFormX.SetButton1Text
    Public Property SetButton2Text As String = "" Implements VBOLock.IActiveFormX.SetButton2Text
    Public Property SetButton3Text As String = "" Implements VBOLock.IActiveFormX.SetButton3Text

    Public Function GetTrialStatus() As Integer Implements VBOLock.IActiveFormX.GetTrialStatus
        Return 1
    End Function

    Public Function RegisterProduct() As String Implements VBOLock.IActiveFormX.RegisterProduct
        Return ""
    End Function

    Public Function GetUserName() As String Implements VBOLock.IActiveFormX.GetUserName
        Return ""
    End Function

    Public Function GetRegNumber() As String Implements VBOLock.IActiveFormX.GetRegNumber
        Return ""
    End Function

    Public Function GetVBOVersion() As String Implements VBOLock.IActiveFormX.GetVBOVersion
        Return ""
    End Function

    Public Function GetCompanyName() As String Implements VBOLock.IActiveFormX.GetCompanyName
        Return ""
    End Function

    Public Function DaysRemaining() As String Implements VBOLock.IActiveFormX.DaysRemaining
        Return "0"
    End Function

    Public Function NumUses() As String Implements VBOLock.IActiveFormX.NumUses
        Return "0"
    End Function

    Public Function DaysInstalled() As Double Implements VBOLock.IActiveFormX.DaysInstalled
        Return 0
    End Function

    Public Sub AboutBox() Implements VBOLock.IActiveFormX.AboutBox
    End Sub
    Public Sub SetPath(ByVal PathName As String) Implements VBOLock.IActiveFormX.SetPath
    End Sub
    Public Sub SetOrderButton(ByVal Param1 As Integer) Implements VBOLock.IActiveFormX.SetOrderButton
    End Sub
    Public Sub SetUserName(ByVal UserName As String) Implements VBOLock.IActiveFormX.SetUserName
    End Sub
    Public Sub SetUnlockCode(ByVal code As String) Implements VBOLock.IActiveFormX.SetUnlockCode
    End Sub
    Public Sub AntiCode(ByVal Value As Boolean) Implements VBOLock.IActiveFormX.AntiCode
    End Sub
    Public Sub Events(ByVal Events As Boolean) Implements VBOLock.IActiveFormX.Events
    End Sub
    Public Sub HideScreen(ByVal Screen As Boolean) Implements VBOLock.IActiveFormX.HideScreen
    End Sub
    Public Sub SetTimer(ByVal MS As Integer) Implements VBOLock.IActiveFormX.SetTimer
    End Sub
    Public Sub ExpireLicense(ByVal Expire As Integer) Implements VBOLock.IActiveFormX.ExpireLicense
    End Sub
    Public Sub RevertLicense(ByVal Revert As Integer) Implements VBOLock.IActiveFormX.RevertLicense
    End Sub
    Public Sub UseBios(ByVal Allow As Integer) Implements VBOLock.IActiveFormX.UseBios
    End Sub
    Public Sub UseNetWork(ByVal Allow As Integer) Implements VBOLock.IActiveFormX.UseNetWork
    End Sub
    Public Sub AntiDump() Implements VBOLock.IActiveFormX.AntiDump
    End Sub
    Public Sub EnhSoftIce() Implements VBOLock.IActiveFormX.EnhSoftIce
    End Sub
    Public Sub SetSecurity(ByVal Value As String) Implements VBOLock.IActiveFormX.SetSecurity
    End Sub
    Public Sub CancelButton(ByVal Allow As Integer) Implements VBOLock.IActiveFormX.CancelButton
    End Sub
End Class
