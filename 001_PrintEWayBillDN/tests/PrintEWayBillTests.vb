Public Class PrintEWayBillTests

    ' The program hands its four arguments to PrintBill, whose access-key check ends it with code 0.
    ' A WebEway that can't be loaded or a PrintBill that throws leaves it open or failing.
    <Fact>
    Public Sub StartEndsAtTheAccessKeyCheck()
        Dim v_Exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PrintEWayBillDN.exe")
        Dim v_Args As String = "321000000001 29AAACR5055K1Z5 15-12-2026 INV-101"
        Dim v_Start As ProcessStartInfo

        If Environment.OSVersion.Platform = PlatformID.Unix Then
            v_Start = New ProcessStartInfo("mono", """" & v_Exe & """ " & v_Args)
        Else
            v_Start = New ProcessStartInfo(v_Exe, v_Args)
        End If
        v_Start.UseShellExecute = False

        Using v_Process As Process = Process.Start(v_Start)
            Dim v_Ended As Boolean = v_Process.WaitForExit(60000)
            If Not v_Ended Then
                v_Process.Kill()
            End If
            Assert.True(v_Ended, "PrintEWayBillDN did not end within a minute")
            Assert.Equal(0, v_Process.ExitCode)
        End Using
    End Sub
End Class
