' A plain stand-in for the maker's screen header panel (cntHaedPanel.cntHeadPanel), written
' from the tag screen's own code. The screen clears it with mcntHP_Init, fills mcntHP_NAME(0)
' to (8) and shows them with mcntHP_Disp: the title large, the rest in one line under it.

Imports System.Drawing
Imports System.Windows.Forms

Namespace cntHaedPanel

    Public Class cntHeadPanel
        Inherits UserControl

        ''' <summary>
        ''' 表示項目。0 タイトル, 1 システム名, 2 バージョン, 3 to 8 店舗・端末・担当者の見出しと値。
        ''' The screen reads (0) back for its caption.
        ''' </summary>
        Public mcntHP_NAME(8) As String

        Private ReadOnly mlblTitle As New Label
        Private ReadOnly mlblLine As New Label

        Public Sub New()
            Me.BackColor = Color.SteelBlue
            Me.Size = New Size(1015, 100)

            With mlblTitle
                .AutoSize = False
                .Location = New Point(16, 8)
                .Size = New Size(980, 50)
                .Font = New Font("ＭＳ ゴシック", 24.0!, FontStyle.Bold, GraphicsUnit.Point)
                .ForeColor = Color.White
                .BackColor = Color.Transparent
                .TextAlign = ContentAlignment.MiddleLeft
                .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            End With
            With mlblLine
                .AutoSize = False
                .Location = New Point(16, 64)
                .Size = New Size(980, 26)
                .Font = New Font("ＭＳ ゴシック", 11.0!, FontStyle.Regular, GraphicsUnit.Point)
                .ForeColor = Color.White
                .BackColor = Color.Transparent
                .TextAlign = ContentAlignment.MiddleLeft
                .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            End With
            Me.Controls.Add(mlblTitle)
            Me.Controls.Add(mlblLine)

            mcntHP_Init()
        End Sub

        ''' <summary>
        ''' 表示項目を空にする。The labels keep what they show until mcntHP_Disp.
        ''' </summary>
        Public Sub mcntHP_Init()
            For i As Integer = 0 To mcntHP_NAME.Length - 1
                mcntHP_NAME(i) = ""
            Next
        End Sub

        ''' <summary>
        ''' 表示項目をラベルに出す。A caption and its value (3 and 4, 5 and 6, 7 and 8) are joined
        ''' directly, since the captions end in ":".
        ''' </summary>
        Public Sub mcntHP_Disp()
            mlblTitle.Text = mcntHP_NAME(0)
            mlblLine.Text = mcntHP_NAME(1) & "  " & mcntHP_NAME(2) &
                            "      " & mcntHP_NAME(3) & mcntHP_NAME(4) &
                            "    " & mcntHP_NAME(5) & mcntHP_NAME(6) &
                            "    " & mcntHP_NAME(7) & mcntHP_NAME(8)
        End Sub

    End Class

End Namespace
