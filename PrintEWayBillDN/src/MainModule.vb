''' <summary>
''' Starts the program by showing the print form modally, then releasing it.
''' </summary>
Module MainModule

    Sub Main()
        Dim v_frmPrintEWayBill As New frmPrintEWayBill
        v_frmPrintEWayBill.ShowDialog()
        v_frmPrintEWayBill = Nothing
    End Sub
End Module
