' A plain stand-in for the layout editor LKanri.exe, the host program that the tag screen starts
' with F4 and waits for. It only shows a small window saying so, with a 閉じる button, and ends
' when that window is closed. It edits no layouts.

Imports System.Drawing
Imports System.Windows.Forms

Namespace LKanri

    Module mdlLKanri

        <STAThread()>
        Public Sub Main()
            Application.EnableVisualStyles()
            Application.Run(New frmLKanri)
        End Sub

    End Module

    Public Class frmLKanri
        Inherits System.Windows.Forms.Form

        Friend WithEvents lblMessage As System.Windows.Forms.Label
        Friend WithEvents btnClose As System.Windows.Forms.Button

        Public Sub New()
            Me.lblMessage = New System.Windows.Forms.Label()
            Me.btnClose = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lblMessage
            '
            Me.lblMessage.Location = New System.Drawing.Point(12, 12)
            Me.lblMessage.Name = "lblMessage"
            Me.lblMessage.Size = New System.Drawing.Size(296, 48)
            Me.lblMessage.Text = "レイアウト編集 (代替)" & vbCrLf & "レイアウト編集プログラムの代わりです。"
            Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'btnClose
            '
            Me.btnClose.Location = New System.Drawing.Point(120, 70)
            Me.btnClose.Name = "btnClose"
            Me.btnClose.Size = New System.Drawing.Size(80, 26)
            Me.btnClose.Text = "閉じる"
            Me.btnClose.UseVisualStyleBackColor = True
            '
            'frmLKanri
            '
            Me.AcceptButton = Me.btnClose
            Me.CancelButton = Me.btnClose
            Me.ClientSize = New System.Drawing.Size(320, 108)
            Me.Controls.Add(Me.lblMessage)
            Me.Controls.Add(Me.btnClose)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "frmLKanri"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "レイアウト編集 (代替)"
            Me.ResumeLayout(False)
        End Sub

        Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
            Me.Close()
        End Sub

    End Class

End Namespace
