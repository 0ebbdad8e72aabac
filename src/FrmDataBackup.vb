' Lets the user back up the application's dataset file and restore it from a backup. On load it
' localizes the texts, settles the storage folder kept in settings and proposes a backup name
' stamped with today's date. Search changes that folder and stores it in settings. Create saves
' the dataset and copies it into the folder under the proposed name. Selection replaces the
' dataset file with a chosen backup, then closes this dialog and the main form.
Imports System.IO
Imports System.Threading

Public Class FrmDataBackup

    Protected Overrides Sub OnLoad(e As EventArgs)
        Me.Text = My.Application.Info.Title & " " & My.Resources.Language.App_Backup
        ' The width is capped at 20 pixels less than the group box so long paths stay inside it; a
        ' height of 0 leaves the height unlimited.
        Me.LabWorktimeFileValue.MaximumSize = New Size(Me.GbCreateDataBackup.Width - 20, 0)
        Me.LabStoragePathValue.MaximumSize = New Size(Me.GbCreateDataBackup.Width - 20, 0)
        Me.LabRestoreInfo.MaximumSize = New Size(Me.GbCreateDataBackup.Width - 20, 0)

        Me.GbCreateDataBackup.Text = My.Resources.Language.App_CreateDataBackup & ":"
        Me.GbRestoreBackup.Text = My.Resources.Language.App_RestoreBackup & ":"

        Me.LabWorktimeFile.Text = My.Resources.Language.App_WorktimeFile & ":"
        Me.LabWorktimeFileValue.Text = ModApplication.GetAppDatasetFile()
        Me.LabStoragePath.Text = My.Resources.Language.App_StoragePath & ":"
        ' An empty setting or a folder that no longer exists falls back to the application data
        ' folder.
        If My.Settings.StoragePath.Length = 0 Then My.Settings.StoragePath = ModApplication.GetApplicationDataFolder
        If Directory.Exists(My.Settings.StoragePath) = False Then My.Settings.StoragePath = ModApplication.GetApplicationDataFolder
        Me.LabStoragePathValue.Text = My.Settings.StoragePath
        Me.LabBackupName.Text = My.Resources.Language.App_BackupName & ":"
        ' yyMMdd gives six digits: a two-digit year, then month, then day. All backups made on the
        ' same day share one name.
        Me.LabBackupNameValue.Text = "Worktime3_" & Strings.Format(Now.Date, "yyMMdd") & ".xml"

        Me.LabRestoreInfo.Text = My.Resources.Language.Info_RestoreInfo

        Me.WtbCancel.Text = My.Resources.Language.But_Close
        Me.WtbCancel.ToolTipText = My.Resources.Language.ToolTip_CloseWindow
        Me.WtbSearch.Text = My.Resources.Language.But_Search
        Me.WtbSearch.ToolTipText = My.Resources.Language.ToolTip_SelectBackupFolder
        Me.WtbCreate.Text = My.Resources.Language.But_Create
        Me.WtbCreate.ToolTipText = My.Resources.Language.ToolTip_CreateBackup
        Me.WtbSelection.Text = My.Resources.Language.But_Selection
        Me.WtbSelection.ToolTipText = My.Resources.Language.ToolTip_RestoreBackup

        MyBase.OnLoad(e)
    End Sub

    Private Sub WtbSearch_Click(sender As Object, e As EventArgs) Handles WtbSearch.Click
        With Me.FolderBrowserDialog1
            .Description = My.Resources.Language.Msg_FolderBackUp
            .ShowNewFolderButton = True
            .SelectedPath = Me.LabStoragePathValue.Text
        End With
        If Me.FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Directory.Exists(Me.FolderBrowserDialog1.SelectedPath) = True Then
                ' A trailing backslash is added because the Create handler joins this folder text
                ' and the file name with no separator.
                My.Settings.StoragePath = Me.FolderBrowserDialog1.SelectedPath & "\"
                Me.LabStoragePathValue.Text = My.Settings.StoragePath
            End If
        End If
    End Sub

    Private Sub WtbCreate_Click(sender As Object, e As EventArgs) Handles WtbCreate.Click
        Dim Path As String
        ' If either the dataset file or the folder is missing, nothing happens and no message is
        ' shown.
        If System.IO.File.Exists(ModApplication.GetAppDatasetFile) = True AndAlso
        System.IO.Directory.Exists(Me.LabStoragePathValue.Text) = True Then
            Path = Me.LabStoragePathValue.Text & Me.LabBackupNameValue.Text
            ' The dataset is written to disk first, so the copy holds the current data and not an
            ' older saved state.
            ModApplication.SaveAppDataset()
            Application.DoEvents()
            ' An earlier backup from the same day is replaced.
            If File.Exists(Path) = True Then File.Delete(Path)
            FileCopy(ModApplication.GetAppDatasetFile, Path)
            If File.Exists(Path) = True Then
                ' One captured instant stamps all three file times, so they match exactly.
                Dim ts As DateTime = Now
                File.SetCreationTime(Path, ts)
                File.SetLastWriteTime(Path, ts)
                File.SetLastAccessTime(Path, ts)
            End If
            MessageBox.Show(My.Resources.Language.Msg_BackupSuccessfully, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub WtbSelection_Click(sender As Object, e As EventArgs) Handles WtbSelection.Click
        With OpenFileDialog1
            .AddExtension = True
            .AutoUpgradeEnabled = True
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "xml"
            .InitialDirectory = My.Settings.StoragePath
            ' The first filter shows only files named like the backups this form creates. The
            ' second shows any XML file.
            .Filter = "Worktime3 Files (Worktime3*.xml)|Worktime3_*.xml|xml Files (*.xml)|*.xml"
            .FilterIndex = 0
            .Multiselect = False
            .RestoreDirectory = True
            .ShowHelp = False
            .ShowReadOnly = False
            .SupportMultiDottedExtensions = False
            .Title = My.Resources.Language.App_RestoreBackup
            .FileName = Me.LabBackupNameValue.Text
        End With
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Me.LabRestoreInfo.Text = My.Resources.Language.App_InProgress & " ..." & vbNewLine &
            My.Resources.Language.App_InProgress & " ..."
            ' The chosen backup is copied next to the dataset first. If that copy throws, the
            ' current dataset has not yet been deleted.
            Dim TempFile As String = ModApplication.GetAppDatasetFile & ".tmp"
            File.Copy(OpenFileDialog1.FileName, TempFile, True)
            If File.Exists(ModApplication.GetAppDatasetFile) = True Then
                ' The old file must be gone before File.Move, which fails when the destination
                ' exists.
                File.Delete(ModApplication.GetAppDatasetFile)
                My.Application.DoEvents()
            End If
            File.Move(TempFile, ModApplication.GetAppDatasetFile)
            ' The flag is set before the main form is asked to close, so the shutdown path already
            ' sees it.
            ModApplication.DatasetDoNotSave = True
            Thread.Sleep(5000)
            ' The main form closes once this dialog has ended (a form under a modal dialog ignores
            ' Close on Mono), so its Closed handler saves the settings and exits.
            Close()
            FrmMain.BeginInvoke(New MethodInvoker(AddressOf FrmMain.Close))
        End If
    End Sub
End Class
