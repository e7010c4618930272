' Loads one transaction from the detail table into the form's fields, lets the user edit it, and
' writes it back with an update keyed on the record id held in txtTranID.Tag. On the first Paint
' the form fills the event list (only for account type C) and then calls FillFields, which selects
' the event whose id matches the transaction. Each event item carries its RecID after 2000 spaces.
' FillFields and btnSave_Click_1 both recover that id by passing the last 20 characters to Val.
' Saving closes the form once the update has run.
Imports System.Data.DataTable
Imports System.Data.OleDb

Public Class frmFixEntry

    Private Sub frmFixEntry_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint


        ' Paint fires many times, so the Tag marker lets the loading below run only on the first
        ' paint; later repaints don't re-add events or overwrite edits.
        If Label1.Tag > "" Then Exit Sub
        Label1.Tag = "X"
        IsSaved = False

        cboEvents.SelectedIndex = 0

        If strAcctType = "C" Then

            Dim objCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
               "Data Source=" & strDataPath & "tcb.mdb;" & _
               "Persist Security Info=False;" & _
               "Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

            ' Fill opens and closes the connection itself, so no explicit Open is needed; the
            ' account id comes from the form's Tag.
            Dim sqlAdapt As New OleDb.OleDbDataAdapter("Select * from events where acctid=" & Val(Me.Tag) & " order by source, eventabbr, recid", objCon)

            Dim dtSource As New DataTable

            sqlAdapt.Fill(dtSource)

            For i As Integer = 0 To dtSource.Rows.Count - 1

                ' The padding pushes the RecID out of sight in the list; for RecID 42,
                ' Right(...,20) yields eighteen blanks then 42, which Val reads as 42.
                cboEvents.Items.Add(dtSource.Rows(i).Item("Source") & " (" & dtSource.Rows(i).Item("EventAbbr") & ")" & Space(2000) & dtSource.Rows(i).Item("RecID"))

            Next

            cboEvents.SelectedIndex = 0
            dtSource.Clear()
            dtSource = Nothing
            sqlAdapt = Nothing
            objCon = Nothing

        Else
            cboEvents.Visible = False
            Label6.Visible = False
        End If

        If cboEvents.SelectedIndex <> 0 Then cboEvents.Enabled = False


        FillFields()


    End Sub

    Private Sub FillFields()

        Dim objCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                   "Data Source=" & strDataPath & "tcb.mdb;" & _
                   "Persist Security Info=False;" & _
                   "Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim sqlAdapt As New OleDb.OleDbDataAdapter("Select * from detail where recid=" & Val(txtTranID.Tag), objCon)

        Dim dtDetail As New DataTable

        sqlAdapt.Fill(dtDetail)

        ' Rows(0) throws if no detail row has this record id.
        txtTranID.Text = StripZeros(dtDetail.Rows(0).Item("TranID"))
        txtTranDate.Value = dtDetail.Rows(0).Item("TranDate")
        txtTranAmt.Value = dtDetail.Rows(0).Item("TranAmt")
        txtTranDesc.Text = dtDetail.Rows(0).Item("TranDesc")
        txtTranMemo.Text = dtDetail.Rows(0).Item("TranMemo")

        ' Starts at 1, so item 0 is never matched and stays selected when no event id matches.
        For i As Integer = 1 To cboEvents.Items.Count - 1

            If Val(Microsoft.VisualBasic.Right(cboEvents.Items(i), 20)) = dtDetail.Rows(0).Item("EventID") Then

                cboEvents.SelectedIndex = i

                Exit For

            End If

        Next


        dtDetail.Clear()
        dtDetail = Nothing
        sqlAdapt = Nothing
        objCon = Nothing

    End Sub

    Private Sub btnSave_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim objCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                  "Data Source=" & strDataPath & "tcb.mdb;" & _
                  "Persist Security Info=False;" & _
                  "Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        Dim objCmd As New OleDb.OleDbCommand

        objCon.Open()
        Try
        objCmd.Connection = objCon


        ' Only tranid is bound as a parameter, positionally to the single ?; the other values are
        ' concatenated into the SQL text.
        objCmd.CommandText = "update detail set tranid=?, " & _
        "trandate=#" & JustDate(txtTranDate.Value) & "#, " & _
        "trandesc='" & FixText(txtTranDesc.Text) & "', " & _
        "tranamt=" & txtTranAmt.Value & ", " & _
        "tranmemo='" & FixText(txtTranMemo.Text) & "', " & _
        "eventid=" & Val(Microsoft.VisualBasic.Right(cboEvents.Text, 20)) & " where recid=" & Val(txtTranID.Tag)
        ' The id is stored through PadZeros, while FillFields shows it through StripZeros.
        objCmd.Parameters.AddWithValue("@tranid", PadZeros(txtTranID.Text))


        objCmd.ExecuteNonQuery()

        Finally
            objCon.Close()
        End Try
        objCmd = Nothing
        objCon = Nothing

        ' Reached only when the update raised no exception; Finally still closes the connection on
        ' failure.
        Me.Close()

    End Sub

End Class
