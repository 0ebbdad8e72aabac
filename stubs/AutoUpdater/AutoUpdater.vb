' Stand-in for AutoUpdater.NET: reads the update XML, compares its version with the program's and tells the user of a newer one; no download or install.
Imports System.Drawing
Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Namespace AutoUpdaterDotNET

    Public Class AutoUpdater
        Public Shared Property AppTitle As String
        Public Shared Property InstallationPath As String
        Public Shared Property Synchronous As Boolean
        Public Shared Property Mandatory As Boolean
        Public Shared Property UpdateFormSize As Size
        Public Shared Property DownloadPath As String
        Public Shared Property ClearAppDirectory As Boolean
        Public Shared Property TopMost As Boolean

        ' Reads <item><version> from the XML at AppCast. Synchronous False: the check runs on a
        ' worker thread and the message is shown on the caller's thread.
        Public Shared Sub Start(AppCast As String, Credentials As NetworkCredential, Optional MyAssembly As Assembly = Nothing)
            Dim Installed As Version = If(MyAssembly, If(Assembly.GetEntryAssembly(), Assembly.GetCallingAssembly())).GetName().Version
            Dim Context As SynchronizationContext = SynchronizationContext.Current
            If Synchronous OrElse Context Is Nothing Then
                Check(AppCast, Credentials, Installed, Nothing)
            Else
                ThreadPool.QueueUserWorkItem(Sub() Check(AppCast, Credentials, Installed, Context))
            End If
        End Sub

        Private Shared Sub Check(AppCast As String, Credentials As NetworkCredential, Installed As Version, Context As SynchronizationContext)
            Dim Listed As Version
            Try
                Using Client As New WebClient With {.Credentials = Credentials}
                    Listed = New Version(XDocument.Parse(Client.DownloadString(AppCast)).Root.Element("version").Value.Trim)
                End Using
            Catch
                ' Not reachable or not an update file: nothing to tell.
                Return
            End Try
            If Listed <= Installed Then Return

            Dim Title As String = If(AppTitle, Assembly.GetEntryAssembly()?.GetName().Name)
            Dim Show As SendOrPostCallback = Sub(State) MessageBox.Show(String.Format("{0} {1} is available (installed: {2}).", Title, Listed, Installed),
                                                                        Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            If Context Is Nothing Then Show(Nothing) Else Context.Post(Show, Nothing)
        End Sub
    End Class

End Namespace
