' Tests of the data display page (Frm_Display_MC) against the controller stand-in.
Public Class DisplayTests

    ' Starts the stand-in with Regs and waits until the page the program opens shows register 16.
    Private Shared Function Connect(ByVal Regs As String, ByVal Reg16 As String) As HMC4000.Frm_Display_MC
        Dim Main As HMC4000.FrmMain = Harness.MainWindow()
        ' Register 6422=1 goes into every register set. The port is put into InitValue(2) before
        ' ComCheck, so the program connects to this controller.
        HMC4000.Define.InitValue(2) = ControllerStandIn.Start("6422=1" & vbLf & Regs)
        Main.ComCheck()
        ' Waits up to 30 s for the program to open Frm_Display_MC on its own and show Reg16 in
        ' Lbl_Val1.
        Assert.True(Harness.PumpUntil(Function() TypeOf Main.fr Is HMC4000.Frm_Display_MC AndAlso CType(Main.fr, HMC4000.Frm_Display_MC).Lbl_Val1.Text = Reg16, 30000))
        Return Main.fr
    End Function

    <Fact>
    Public Sub ShowsRegisters16To44AndFollowsARestart()
        ' The second base runs against a freshly started controller after Stop. Its values above
        ' 32767 must still show as written.
        For Each Base In {1000, 40000}
            Dim Regs As String = "", Want As New List(Of String)
            For r As Integer = 16 To 44
                Regs &= r & "=" & (Base + r) & vbLf
                Want.Add(CStr(Base + r))
            Next
            Dim Page As HMC4000.Frm_Display_MC = Connect(Regs, Want(0))
            ' Lbl_Val1 to Lbl_Val29 must show registers 16 to 44 in order.
            Assert.True(Harness.PumpUntil(Function() Want.SequenceEqual(Enumerable.Range(1, 29).Select(Function(i) Page.GroupBox1.Controls("Lbl_Val" & i).Text))))
            ControllerStandIn.Stop()
        Next
    End Sub

    <Fact>
    Public Sub KeysSetTheirCoils()
        Dim Page As HMC4000.Frm_Display_MC = Connect("16=777", "777")
        Dim Keys() As Button = {Page.But_Key1, Page.But_Key2, Page.But_Key4, Page.But_Key5, Page.But_Key8}
        ' Each key at position k pairs with the coil at the same position, so But_KeyN sets coil N
        ' − 1.
        Dim Coils() As Integer = {0, 1, 3, 4, 7}
        For k As Integer = 0 To 4
            Dim Coil As Integer = Coils(k)
            ' The coil is off before the click, so the later check shows that the click turned it
            ' on.
            Assert.False(ControllerStandIn.Coil(Coil))
            Keys(k).PerformClick()
            Assert.True(Harness.PumpUntil(Function() ControllerStandIn.Coil(Coil)), Keys(k).Name)
        Next
        ControllerStandIn.Stop()
    End Sub
End Class
