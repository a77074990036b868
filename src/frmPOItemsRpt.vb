''' <summary>
''' Collects report filters and builds a SQL query over POItems, returning it to the caller in Tag
''' with DialogResult OK. LoadandConnect must run first: it stores the report type that
''' btnAccept_Click reads, where 1 means purchased items filtered and sorted by Date and any other
''' value means received items by DateReceived. The account buttons fill txtAccount, whose "Use All"
''' text turns off the account filter.
''' </summary>
Public Class frmPOItemsRpt
    ''' <summary>
    ''' Left at 0, any value other than 1 builds the receiving version.
    ''' </summary>
    Private RPTType As Short = 0

    Public Sub LoadandConnect(ByVal ReportType As Short)
        RPTType = ReportType

        If RPTType = 1 Then
            lblHeading.Text = "     Purchased Items Report"
            lblHeading.ImageIndex = 0
        Else
            lblHeading.Text = "     Receiving Report"
            lblHeading.ImageIndex = 3
        End If
        Me.Text = lblHeading.Text
        dateStart.EditValue = FormatDateTime(Now, DateFormat.ShortDate)
        dateEnd.EditValue = FormatDateTime(Now, DateFormat.ShortDate)
    End Sub

    Private Sub btnAccept_Click(sender As Object, e As EventArgs) Handles btnAccept.Click
        ' Both base queries already end in a WHERE clause, so every later filter can start with
        ' AND.
        Dim SQL As String = "SELECT * FROM POItems WHERE ItemNo <> -10 "

        If RPTType <> 1 Then SQL = "SELECT * FROM POItems WHERE QtyReceived > 0 "

        If Not ckIncludeAllDates.Checked Then
            If RPTType = 1 Then
                SQL += String.Format("AND Date >= '{0}' AND Date <= '{1}' ", dateStart.EditValue, dateEnd.EditValue)
            Else
                SQL += String.Format("AND DateReceived >= '{0}' AND DateReceived <= '{1}' ", dateStart.EditValue, dateEnd.EditValue)
            End If
        End If
        ' Single quotes are doubled so the account text stays inside the SQL literal.
        If txtAccount.Text <> "Use All" Then SQL += "AND Account = '" & txtAccount.Text.Replace("'", "''") & "' "

        ' Indexes 0 and 1 both sort by date; any higher index, such as 2, sorts by Account first.
        If cboGroupBy.SelectedIndex > 0 Then
            If cboGroupBy.SelectedIndex = 1 Then
                If RPTType = 1 Then
                    SQL += "ORDER BY Date, Description"
                Else
                    SQL += "ORDER BY DateReceived, Description"
                End If
            Else
                If RPTType = 1 Then
                    SQL += "ORDER BY Account, Date, Description"
                Else
                    SQL += "ORDER BY Account, DateReceived, Description"
                End If
            End If
        Else
            If RPTType = 1 Then
                SQL += "ORDER BY Date, Description"
            Else
                SQL += "ORDER BY DateReceived, Description"
            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Tag = SQL
        ' Hiding rather than closing keeps the form alive so the caller can still read Tag.
        Me.Hide()
    End Sub

    Private Sub btnSelectAccount_Click(sender As Object, e As EventArgs) Handles btnSelectAccount.Click
        Dim lookups As New sstMainLookups.clsLookups

        If lookups.ShowQuick(POData.MainConnect(), sstMainLookups.clsLookups.Quick_Type.GLAccount, "Quick Selection",
                             False, False) = DialogResult.OK Then
            txtAccount.Text = lookups.qwkText
        End If
        lookups = Nothing
    End Sub

    Private Sub btnUseAll_Click(sender As Object, e As EventArgs) Handles btnUseAll.Click
        txtAccount.Text = "Use All"
    End Sub
End Class
