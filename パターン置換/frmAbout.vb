Option Strict Off
Option Explicit On
Friend Class frmAbout
    Inherits System.Windows.Forms.Form
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The caption and labels come from assembly information when the form loads, not from designer
    ''' text.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title & "のﾊﾞｰｼﾞｮﾝ情報"
        lblVersion.Text = "ﾊﾞｰｼﾞｮﾝ " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        lblTitle.Text = My.Application.Info.Title

    End Sub
End Class
