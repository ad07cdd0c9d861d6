' Prints an e-way bill from space-separated command-line values: bill number, GSTIN, bill date and
' invoice number. Load copies them into labels and prints at once. Button1 reprints from the same
' labels, and Button2 closes the form.
Imports Microsoft.VisualBasic
Public Class frmPrintEWayBill

    Private Sub frmPrintEWayBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmm_args() As String
        Dim v_ErrMsg As String
        v_ErrMsg = ""
        Me.Cursor = System.Windows.Forms.Cursors.Arrow

        ' Splitting on single spaces means a value that contains a space shifts every later field.
        ' With no arguments, Split yields one empty element, so only the bill-number label is
        ' blanked. Labels with no matching argument keep their current text.
        cmm_args = Split(Command, " ", , CompareMethod.Text)

        If UBound(cmm_args) >= 0 Then
            Me.lblEWayBillNo.Text = cmm_args(0)
        End If

        If UBound(cmm_args) >= 1 Then
            Me.lblGSTIN.Text = cmm_args(1)
        End If

        If UBound(cmm_args) >= 2 Then
            Me.lblEWayBillDate.Text = cmm_args(2)
        End If

        If UBound(cmm_args) >= 3 Then
            Me.lblInvoice.Text = cmm_args(3)
        End If


        PrintEWayBill(Me.lblEWayBillNo.Text, Me.lblGSTIN.Text, Me.lblEWayBillDate.Text, Me.lblInvoice.Text, v_ErrMsg)
    End Sub


    Public Sub PrintEWayBill(p_EWayBillNo As String, p_GSTIN As String, p_BillDate As String, p_InvoiceNo As String, ByRef p_ErrMsg As String)

        Dim v_BillDate As String

        Try
            Dim cls_Print As New WebEway.cls_PrintEwayBill

            'cnvert date to valid format(DD/MM/YYYY)
            v_BillDate = Replace(p_BillDate, "-", "/")
            ' Only the separators change, so dd-mm-yyyy or dd.mm.yyyy becomes dd/mm/yyyy; the
            ' field order is kept.
            v_BillDate = Replace(v_BillDate, ".", "/")

            cls_Print.PrintBill("YOUR_ACCESS_KEY", p_EWayBillNo, p_GSTIN, v_BillDate, p_InvoiceNo)

            cls_Print = Nothing
        Catch ex As Exception
            ' The failure text goes back through the ByRef argument and is also shown to the user.
            p_ErrMsg = ex.Message
            MsgBox(p_ErrMsg, MsgBoxStyle.Information, "Can't Print !!")
        End Try

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim v_ErrMsg As String = ""

        PrintEWayBill(Me.lblEWayBillNo.Text, Me.lblGSTIN.Text, Me.lblEWayBillDate.Text, Me.lblInvoice.Text, v_ErrMsg)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
