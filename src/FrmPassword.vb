''' <summary>
''' Password prompt: the caller sets InfoText before showing the form and reads Password afterwards.
''' OnLoad first sets the caption, the label and the buttons from the language resources, and only
''' then lets the base Load run.
''' </summary>
Public Class FrmPassword

    ''' <summary>The text shown above the password box.</summary>
    Public Property InfoText As String
        Get
            Return LabInfo.Text
        End Get
        Set(value As String)
            LabInfo.Text = value
        End Set
    End Property

    ''' <summary>The password as entered.</summary>
    Public ReadOnly Property Password As String
        Get
            Return TxtPassword.Text
        End Get
    End Property

    Protected Overrides Sub OnLoad(e As EventArgs)
        Me.Text = My.Application.Info.Title & " " & My.Resources.Language.App_MyPassword
        Me.LabPassword.Text = My.Resources.Language.App_MyPassword & ":"
        Me.WtbOK.Text = My.Resources.Language.But_OK
        Me.WtbCancel.Text = My.Resources.Language.But_Cancel
        Me.WtbCancel.ToolTipText = My.Resources.Language.ToolTip_CloseWindow

        ' The base Load runs last, so Load handlers already see the texts set from the resources.
        MyBase.OnLoad(e)
    End Sub
End Class
