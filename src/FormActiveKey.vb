Imports System.Net.NetworkInformation

''' <summary>
''' Implements a machine-bound activation check. GetSerial hashes a network adapter's hardware
''' address into a number, falling back to processor IDs or a year-based string, and CheckKey
''' derives the expected key from that number. On load, the form compares the current year-month
''' with a stored expiry month and clears the saved key once that month has passed. It then either
''' opens SplashScreen2 or shows the serial so a key can be requested. ButtonActive validates an
''' entered key, stores it, and moves the expiry month forward by a count encoded in the key's last
''' two characters.
''' </summary>
Public Class FormActiveKey

  Function GetSerial() As Long

    Dim d_ As String = "."
    Dim Moment As System.DateTime
    Dim Anno As String
    Dim wmi As Object = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & d_ & "\root\cimv2")
    Dim Processors As Object = wmi.ExecQuery("Select * from Win32_Processor")
    Dim sSerial As String = ""
    Dim p As Object
    ' Processor IDs are joined as ", id", and the leading separator is stripped afterwards.
    For Each p In Processors
      sSerial &= ", " & p.ProcessorId
    Next
    If sSerial.Length > 0 Then sSerial = sSerial.Substring(2)
    Dim sPA As String = ""
    Moment = Today
    Anno = Moment.Year
    Dim ns As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces
    ' Processor IDs are used only when no interfaces are returned at all. Otherwise the first
    ' interface that is up, or an Ethernet one that is down, with a non-empty address wins.
    If ns Is Nothing OrElse ns.Length < 1 Then
      If sSerial Is Nothing OrElse sSerial.Length < 1 Then
        sPA = "A0197D" & Anno & "2D"
      Else
        sPA = sSerial
      End If
    Else
      For Each n As NetworkInterface In ns
        If (n.OperationalStatus = OperationalStatus.Up) Or ((n.OperationalStatus = OperationalStatus.Down) And (n.NetworkInterfaceType = NetworkInterfaceType.Ethernet)) Then
          Dim pa As PhysicalAddress
          pa = n.GetPhysicalAddress
          sPA = pa.ToString
        End If
        If Len(sPA) > 0 Then Exit For
      Next
    End If

    ' This also covers the case where interfaces exist but every matching one gave an empty
    ' address.
    If Len(sPA) = 0 Then sPA = "A0197D" & Anno & "2D"
    Dim ret As Int64 = 0
    Dim l As Integer = 1
    Dim sCar As String
    Dim carNum As Char
    ' For each character at 1-based position l, ret is doubled and the character's digit or A-F
    ' value times 2*l is added. Other characters add nothing but still advance l. Example "1A":
    ' '1' gives 0+0+1*2=2, then 'A' gives 2+2+10*4=44.
    For Each carNum In sPA
      If Char.IsDigit(carNum) Then
        ret = ret + (ret + Integer.Parse(carNum) * (l * 2))
      ElseIf Char.IsLetter(carNum) Then
        sCar = carNum.ToString.ToUpper
        If sCar = "A" Then
          ret = ret + (ret + 10 * (l * 2))
        ElseIf sCar = "B" Then
          ret = ret + (ret + 11 * (l * 2))
        ElseIf sCar = "C" Then
          ret = ret + (ret + 12 * (l * 2))
        ElseIf sCar = "D" Then
          ret = ret + (ret + 13 * (l * 2))
        ElseIf sCar = "E" Then
          ret = ret + (ret + 14 * (l * 2))
        ElseIf sCar = "F" Then
          ret = ret + (ret + 15 * (l * 2))
        End If
      End If
      l = l + 1
    Next
    Return ret

  End Function

  Function CheckKey(ByVal key As Long) As Boolean

    Dim snum As Int64 = GetSerial()
    ' Both / divisions are floating-point, so the sum is a Double that is rounded when stored. For
    ' snum 44: 1936 + 0.977 + 11*2018 = 24134.977, stored as 24135.
    Dim cKey As Int64 = snum * snum + (43 / snum) + ((snum / 4) * 2018)
    Return (cKey = key)

  End Function

  Private Sub FormActiveKey_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Dim DataAnnoCorrente As Date = My.Settings.DataAnnoCorrente
    ' An unset setting means first run, so the current time becomes the stored month.
    If DataAnnoCorrente = Nothing Then
      My.Settings.DataAnnoCorrente = Now
      DataAnnoCorrente = My.Settings.DataAnnoCorrente
      My.Settings.Save()
    End If

    ' Str adds a leading space, and Mid takes the last two characters of the zero-padded month, so
    ' month 3 gives "03" and month 12 gives "12". Val skips the spaces, giving year*100+month.
    Dim AnnomeseAttuale As Integer = Val(Str(Now.Year) + Mid("0" + Trim(Str(Now.Month)), Len(Str(Now.Month)) - 1, 2))
    Dim AnnomeseSalvato As Integer = Val(Str(DataAnnoCorrente.Year) + Mid("0" + Trim(Str(DataAnnoCorrente.Month)), Len(Str(DataAnnoCorrente.Month)) - 1, 2))

    ' Clearing the key makes CheckKey below fail until a new key is entered.
    If AnnomeseAttuale > AnnomeseSalvato Then
      My.Settings.DataAnnoCorrente = Now
      My.Settings.RegisteredKey = 0
      My.Settings.Save()
      MsgBox("Date expired. " + "You need the new activation key.", MsgBoxStyle.Exclamation, "Registration Expired")
    ElseIf AnnomeseAttuale < AnnomeseSalvato And My.Settings.RegisteredKey = 0 Then
      My.Settings.RegisteredKey = 0
      My.Settings.Save()
      MsgBox("It was detected that you have changed your system date to an earlier date." & vbNewLine & "Restores the original date." & vbNewLine & "Now the program will be disabled.", MsgBoxStyle.Critical, "System Date Changed")
      End
    End If

    ' ActiveFull skips the key comparison entirely.
    If CheckKey(My.Settings.RegisteredKey) Or My.Settings.ActiveFull Then

      SplashScreen2.Show()
      Me.Close()

    Else

      Dim snum As String = GetSerial()
      Me.TextBoxSerial.Text = snum

    End If

  End Sub

  Private Sub ButtonActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonActive.Click

    Dim bChK As Boolean
    Dim actkey As Int64 = 0
    Dim MesiRestartTime As Integer

    If TextBoxActiveKey.Text = "" Then
      bChK = False

    ElseIf TextBoxActiveKey.Text = "PPROS1969" Then

      ' A fixed entry text sets ActiveFull, which Load accepts on later runs without checking any
      ' key.
      My.Settings.ActiveFull = True
      My.Settings.Save()
      SplashScreen2.Show()
      Me.Close()
      Return

    Else

      Dim keyNum As Long
      ' Keys are a number followed by two extra characters, and only the leading number is
      ' compared.
      If Len(Me.TextBoxActiveKey.Text) > 2 AndAlso Long.TryParse(Mid(Me.TextBoxActiveKey.Text, 1, Len(Me.TextBoxActiveKey.Text) - 2), keyNum) Then
        bChK = CheckKey(keyNum)
      Else
        bChK = False
      End If

    End If

    If bChK Then

      MsgBox("You have entered the correct registration key!", MsgBoxStyle.Information, "Registration Accepted")
      actkey = Val(Mid(Me.TextBoxActiveKey.Text, 1, Len(Me.TextBoxActiveKey.Text) - 2))
      My.Settings.RegisteredKey = actkey
      ' The last two characters encode months: suffix 39 gives (39-15)/2 = 12. A fractional result
      ' is rounded when stored.
      MesiRestartTime = (Val(Mid(Me.TextBoxActiveKey.Text, Len(Me.TextBoxActiveKey.Text) - 1, 2)) - 15) / 2
      Dim DataAnnoCorrente As Date = Now()
      ' Load expires the key once the current year-month passes this new month.
      DataAnnoCorrente = DateAdd(DateInterval.Month, MesiRestartTime, DataAnnoCorrente)

      My.Settings.DataAnnoCorrente = DataAnnoCorrente
      My.Settings.Save()
      SplashScreen2.Show()
      Me.Close()

    Else

      MsgBox("The key you have entered is not valid. Please try again.", MsgBoxStyle.Critical, "Registration Invalid")

    End If


  End Sub

  Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

    ' This ends the whole application rather than just this form.
    Application.Exit()

  End Sub
End Class
