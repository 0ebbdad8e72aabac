' Fills this form's labels when it loads, using their designer-set texts as format patterns for
' application info, the MySql.Data.dll file version and a mobile setting.
Imports System.IO

Public NotInheritable Class SplWorktime

    Private Sub SplWorktime_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim MySqlDataProvider As String = My.Application.Info.DirectoryPath & "\MySql.Data.dll"

        LabTitel.Text = My.Application.Info.Title
        LabVersion.Text = String.Format(LabVersion.Text, My.Application.Info.Version.ToString)
        If File.Exists(MySqlDataProvider) Then
            LabSqlVersion.Text = String.Format(LabSqlVersion.Text, FileVersionInfo.GetVersionInfo(MySqlDataProvider).FileVersion)
        Else
            LabSqlVersion.Text = String.Format(LabSqlVersion.Text, "0.0.0.0")
        End If

        LabCopyright.Text = String.Format(LabCopyright.Text, My.Application.Info.Copyright)
        LabCompany.Text = My.Application.Info.CompanyName
        LabMobile.Text = String.Format(My.Resources.Language.Info_BTMobile, My.Settings.BT_Mobile)

    End Sub

End Class
