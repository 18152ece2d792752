' Lets the user reset this terminal's registration, switch the active organization and renew a
' licence. On load, the organization combo box is filled from the registry subkeys that
' SaveSetting writes for the application under the current user, and the first and last
' organization IDs found are kept in two fields. Choosing an organization saves it as the default
' in the User section and logs the login form off. Each reset button deletes registry sections
' and, on success, ends the whole process. Option Compare Text makes the = and <> string
' comparisons case-insensitive, so a subkey named "user" is also skipped as the User section.
Option Compare Text
Imports Microsoft.Win32
Public Class FormLoginHelp
    Private Sub FormLoginHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            Dim dep = System.Deployment.Application.ApplicationDeployment.CurrentDeployment
        End If
        ' The form opens 100 pixels below the top of the screen, and then the organization list is
        ' filled.
        Me.Top = 100

        '20080413 追加
        'パスワード再設定用に組織リストをセット

        SetCbxCompanySet()

    End Sub

    ''' <summary>
    ''' The shared instance is rebuilt whenever it is Nothing or disposed, because closing a form
    ''' disposes it.
    ''' </summary>
    Private Shared _instance As FormLoginHelp
    Public Shared ReadOnly Property Instance() As FormLoginHelp
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New FormLoginHelp()
            End If
            Return _instance
        End Get
    End Property

    ''' <summary>
    ''' SetCbxCompanySet fills these: FirstOrgID holds the first organization subkey in sorted order
    ''' and LastOrgID the last. BtnRegReset uses them to pick the default organization after a
    ''' deletion.
    ''' </summary>
    Dim FirstOrgID As String
    Dim LastOrgID As String

    Private Sub BtnRegistryClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegistryClear.Click
        Dim BackValue As String
        BackValue = MsgBox("端末情報を初期化します。" & vbCrLf & vbCrLf & "初期化後は、再度、端末情報登録が必要になります。" & vbCrLf & vbCrLf & "端末情報を初期化してよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxSetForeground, "FennoNex (確認)")
        If BackValue = vbYes Then
            ' DeleteSetting with only the application name removes the whole section, User and
            ' every organization alike. An ArgumentException, raised when the section does not
            ' exist, is ignored, so the reset still reports success.
            Try
                ''レジストリを削除
                DeleteSetting("FennoNex")
            Catch ex As ArgumentException
                ' Nothing is registered yet.
            Catch ex As Exception
                'グループポリシーのため
                MsgBox("端末情報の初期化に失敗しました。" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
                Exit Sub
            End Try

            ' After this message End stops the application at once, so the user has to register
            ' the terminal again on the next start.
            MsgBox("端末情報の初期化を完了しました。再度、端末情報登録を行ってください。", MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")

            End

        End If
    End Sub

    Private Sub LinkLabelMail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        Me.Close()
    End Sub

    Private Sub BtnRegReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegReset.Click
        Dim BackValue As String = ""

        ' Resetting is refused while flgWebOffline is True, before any confirmation is asked.
        If flgWebOffline = True Then
            MsgBox("オフライン状態では、端末情報の初期化を行うことができません。" & vbCrLf & vbCrLf & _
                   "ネットワーク接続環境を確認し、オンライン状態で再度実行してください。", _
                   MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
            Exit Sub
        End If

        BackValue = MsgBox("端末情報を初期化します。" & vbCrLf & vbCrLf & "初期化後は、再度、端末情報登録が必要になります。" & vbCrLf & vbCrLf & "端末情報を初期化してよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxSetForeground, "FennoNex (確認)")
        If BackValue = vbYes Then
            Dim NewCode As String = ""
            Try
            Catch ex As Exception
                MsgBox("サーバの端末情報の初期化に失敗しました。" & vbCrLf & vbCrLf & _
                       "サーバの状態を確認する必要がありますので、システム管理者に確認してください。", _
                       MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
            End Try

            ' Any result other than "0" goes on to clear the local registration. A "0" is reported
            ' as a server failure and leaves the registry untouched.
            If NewCode <> "0" Then
                Try
                    ' Only the current OrgID's section is removed, so other registered
                    ' organizations and the User section stay.
                    DeleteSetting("FennoNex", OrgID)
                Catch ex As ArgumentException
                    ' The section is already gone.
                Catch ex As Exception
                    MsgBox("端末情報の初期化に失敗しました。" & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
                    Exit Sub
                End Try
                ' If the deleted organization was the first one, the default moves to LastOrgID.
                ' Example: with subkeys A01, B02 and User and OrgID A01, B02 is saved; with OrgID
                ' B02, A01 stays and is saved.
                If FirstOrgID = OrgID Then
                    FirstOrgID = LastOrgID
                End If
                SaveSetting("FennoNex", "User", "OrgID", FirstOrgID)

                MsgBox("端末情報の初期化を完了しました。再度、端末情報登録を行ってください。", MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
                End
            Else
                MsgBox("サーバの端末情報の初期化に失敗しました。" & vbCrLf & vbCrLf & _
                       "サーバの状態を確認する必要がありますので、システム管理者に確認してください。", _
                       MsgBoxStyle.Question Or MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "FennoNex (確認)")
            End If
        End If

    End Sub


    '20080413 追加   
    Private Function SetCbxCompanySet() As Integer
        Dim SubKeyName As String
        Dim OrgName As String
        Dim i As Integer
        Dim arySubKeyName() As String


        Me.CbxCompany.Items.Clear()

        ' This is the path under HKEY_CURRENT_USER that SaveSetting and GetSetting use, so each
        ' subkey is a section written by SaveSetting: User plus one for each organization ID.
        Dim key As String = "SOFTWARE\VB and VBA Program Settings\FennoNex\"
        Dim currentUser As Microsoft.Win32.RegistryKey = Registry.CurrentUser
        currentUser = currentUser.OpenSubKey(key)

        ' If the key is missing, OpenSubKey returns Nothing and GetSubKeyNames throws. The catch
        ' then returns 0, leaving the combo box empty and BtnRegReset as it was.
        Try
            arySubKeyName = currentUser.GetSubKeyNames
            currentUser.Close()
            ' Sorted as Windows lists them; Mono keeps folder order.
            Array.Sort(arySubKeyName)
        Catch ex As Exception
            Return 0
        End Try
        ' Index 0 is a prompt entry, and CbxCompany_SelectedIndexChanged ignores it.
        Me.CbxCompany.Items.Add("選択してください")

        For i = 0 To arySubKeyName.Length - 1
            SubKeyName = arySubKeyName(i).ToString
            If SubKeyName <> "User" Then
                ' FirstOrgID is the first organization listed, whether or not "User" comes first.
                If FirstOrgID = "" Then FirstOrgID = SubKeyName
                LastOrgID = SubKeyName
                ''スペース対応
                OrgName = GetSetting("FennoNex", SubKeyName.Trim(), "OrgName", "None")
                ' Each entry reads ID:name, which CbxCompany_SelectedIndexChanged splits at the
                ' first colon. The lookup trims the ID and shows None when OrgName is missing.
                Me.CbxCompany.Items.Add(SubKeyName & ":" & OrgName)
            End If
        Next

        ' After the loop, i equals the number of subkeys with User included, and that count is
        ' also returned. Example: A01, B02 and User give i = 3 and enable BtnRegReset; a lone
        ' subkey gives i = 1 and disables it.
        If i > 1 Then
            Me.BtnRegReset.Enabled = True
        Else
            Me.BtnRegReset.Enabled = False
        End If
        ' Selecting the prompt raises SelectedIndexChanged, which exits at index 0, so filling the
        ' list does not switch organizations.
        Me.CbxCompany.SelectedIndex = 0

        Return i
    End Function

    Private Sub CbxCompany_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CbxCompany.SelectedIndexChanged
        Dim OrgName As String
        If Me.CbxCompany.SelectedIndex = 0 Then
            Exit Sub
        End If
        ' The text before the first colon is the organization ID. OrgID gets it untrimmed, while
        ' the saved default is trimmed. ReadUserInfo runs only after both are set.
        OrgName = Me.CbxCompany.Items(Me.CbxCompany.SelectedIndex).ToString

        '20080421　修正　日本語対応
        OrgName = OrgName.Substring(0, OrgName.IndexOf(":"))
        OrgID = OrgName


        'レジストリにユーザー登録組織を記録
        ''スペース対応
        SaveSetting("FennoNex", "User", "OrgID", OrgName.Trim())

        '20080421 選択組織の情報にかえるため読み込み
        ReadUserInfo()


        '組織をかえたので表示も変更
        FormUserLogin.lblOrg.Text = OrganizationName

        'ログオフを行う
        FormUserLogin.LogOff()
    End Sub

    Private Sub BtnClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub BtnWebComponents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pro As System.Diagnostics.Process = New System.Diagnostics.Process()
        pro.StartInfo.FileName = "C:\\Program Files\\Internet Explorer\\IEXPLORE.EXE"
        pro.StartInfo.Arguments = "http://www.microsoft.com/downloads/details.aspx?familyid=7287252C-402E-4F72-97A5-E0FD290D4B76&displaylang=ja"
        pro.Start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm As New FormUserReg
        ' The dialog is modal, so ReadUserInfo and the label refresh run only after the
        ' registration form closes.
        frm.ShowDialog()
        ReadUserInfo()
        FormUserLogin.lblOrg.Text = OrganizationName
    End Sub

    Private Sub btChiket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btChiket.Click
        Dim ds As New Data.DataSet
        ' The entered licence text, OrgID and iDiskNo go to wsr.GetLicence, and the returned
        ' DataSet is passed on to ws.SetLicence for the same OrgID.
        ds = wsr.GetLicence(OrgID, txtLicence.Text, iDiskNo)

        Dim kekka As String

        kekka = ws.SetLicence(OrgID, ds)

        ' An empty string from ws.SetLicence means success. Only then is the text also passed to
        ' wsr.SetLicence, the box cleared and the form closed. Any other string keeps the form
        ' open with an error message.
        If kekka = "" Then

            kekka = wsr.SetLicence(OrgID, txtLicence.Text)
            txtLicence.Text = ""
            MsgBox("ライセンス期間が更新されました")
            Me.Close()

        Else
            MsgBox("ライセンスの更新でエラーが起きました！")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtZip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtAddr3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtAddr2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtAddr1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtOrgName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
