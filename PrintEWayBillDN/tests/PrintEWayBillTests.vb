Public Class PrintEWayBillTests

    ' Load and Print hand the labels to PrintBill, whose access-key check refuses the program's placeholder key
    ' and returns to the form, so only Quit closes it. A PrintBill that ends the process ends this test run.
    <Fact>
    Public Sub PrintReturnsToTheFormUntilQuit()
        Using v_frmPrintEWayBill As New frmPrintEWayBill
            v_frmPrintEWayBill.Show()
            v_frmPrintEWayBill.Button1.PerformClick()
            Assert.True(v_frmPrintEWayBill.Visible)

            v_frmPrintEWayBill.Button2.PerformClick()
            Assert.False(v_frmPrintEWayBill.Visible)
        End Using
    End Sub
End Class
