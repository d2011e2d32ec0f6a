' A plain stand-in for the printer device: the SATO label printer's ActiveX control as the
' form hosts it (AxMLMECONTROLLib.AxMLmeControl). Instead of printing, Output appends one
' line per call to a text file beside the layout file (<layout file>.out.txt).

Imports System.IO
Imports System.Text

Namespace AxMLMECONTROLLib

    Public Class AxMLmeControl
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>
        ''' 出力ファイル名の後ろに付ける文字列。The output file is the layout file name plus this.
        ''' </summary>
        Public Const C_OUT_SUFFIX As String = ".out.txt"

        ''' <summary>
        ''' The designer passes what resources.GetObject returns, which is Nothing here. The value
        ''' is only kept.
        ''' </summary>
        Public Property OcxState As System.Windows.Forms.AxHost.State
        ''' <summary>
        ''' レイアウトファイルのフルパス。
        ''' </summary>
        Public Property LayoutFile As String = ""
        Public Property Protocol As MLMECONTROLLib.Protocols = MLMECONTROLLib.Protocols.pdecNONE
        ''' <summary>
        ''' "DRV:" and the printer driver name.
        ''' </summary>
        Public Property Setting As String = ""
        Public Property MultiCut As Integer
        Public Property OutCut As MLMECONTROLLib.OutCuts = MLMECONTROLLib.OutCuts.pdeCutOUT
        Public Property Offset As String = ""

        ''' <summary>
        ''' 次の Output で出す項目。Set by clsLabelTag.typeSATO.SetItemData: the label count first,
        ''' then the row's other values in column order.
        ''' </summary>
        Public Property ItemData As String() = New String() {}

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' ポートオープン。Returns 1 when the layout file does not exist, 0 otherwise. The port
        ''' number is not used.
        ''' </summary>
        Public Function OpenPort(ByVal n As Integer) As Integer
            If String.IsNullOrEmpty(LayoutFile) OrElse Not File.Exists(LayoutFile) Then
                Return 1
            End If
            Return 0
        End Function

        ''' <summary>
        ''' 印刷。Appends one line to the output file: the handed-over values joined by tabs
        ''' (label count first). Returns 0.
        ''' </summary>
        Public Function Output() As Integer
            File.AppendAllText(LayoutFile & C_OUT_SUFFIX, String.Join(vbTab, ItemData) & vbCrLf, New UTF8Encoding(False))
            Return 0
        End Function

        ''' <summary>
        ''' ポートクローズ。Nothing is held open, so there is nothing to do.
        ''' </summary>
        Public Sub ClosePort()
        End Sub

    End Class

End Namespace
