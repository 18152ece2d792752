Option Explicit On 
Public Class FormOrganization
    ''' <summary>
    ''' Saves the edited organization fields through wsr.SetCompanyInfo, tagged with the logged-in
    ''' UserName; an empty return string counts as success and any other text as failure.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Without a login the update is refused before any call is made.
        If (UserName = "") Then
            MsgBox("ログインが必要です！")
            Exit Sub
        End If
        Dim ret As String
        ret = wsr.SetCompanyInfo(OrgID, txtOrgName.Text, txtZip.Text, txtAddr1.Text, _
                                  txtAddr2.Text, txtAddr3.Text, UserName)

        If ret = "" Then
            MsgBox("組織情報を更新しました。")
        Else
            MsgBox("組織情報を送信時にエラーが起きました。")
        End If
    End Sub

    ''' <summary>
    ''' Fills the form from wsr.GetCompanyInfo, then works out the end date of the limit period from
    ''' dtStart and the stored limit values.
    ''' </summary>
    Private Sub FormOrganization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ds As New DataSet
        Dim tb As DataRow

        ds = wsr.GetCompanyInfo(OrgID)

        ' Only the first row of the Comp table is used, so the call must return at least one row
        ' for OrgID.
        tb = ds.Tables("Comp").Rows(0)

        txtOrgName.Text = tb("ORGANIZATION_NAME").ToString
        txtZip.Text = tb("ZIP").ToString
        txtAddr1.Text = tb("ADDRESS1").ToString
        txtAddr2.Text = tb("ADDRESS2").ToString
        txtAddr3.Text = tb("ADDRESS3").ToString

        Dim x As Integer

        lblStart.Text = dtStart.ToString("yyyy年MM月dd日")

        Dim dt As DateTime
        dt = dtStart
        dt = CDate(lblStart.Text)
        x = CInt(tb("LIMIT_YEAR").ToString)
        ' Years are added first, then months, then days. AddMonths clamps to the end of the month,
        ' so a start on the 31st plus one month lands on the shorter month's last day before the
        ' days are added.
        dt = dt.AddYears(x)
        lblYear.Text = x.ToString & "年"
        x = CInt(tb("LIMIT_MONTH").ToString)
        dt = dt.AddMonths(x)
        lblMonth.Text = x.ToString & "月"
        x = CInt(tb("LIMIT_DAY").ToString)
        dt = dt.AddDays(x)
        lblDay.Text = x.ToString & "日"
        lblEnd.Text = dt.ToString("yyyy年MM月dd日")

        lblProjectNo.Text = tb("PROJECT_NO").ToString
        ' DISK_NO is shown as a size in megabytes.
        lblFileNo.Text = tb("DISK_NO").ToString & "Mbyte"
        lblUserNo.Text = tb("USER_NO").ToString

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
