' Stand-in for the maker's shared library clsCommDB (class mclsCommDB): the program's start
' and end, its settings file <mstrPATH>\clsCommDB.xml (XmlSerializer, UTF-8), its log file
' <mstrPATH>\clsCommDB.log and its database connection (OracleConnection, here over SQLite).
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports System.Data.OracleClient

Namespace clsCommDB

    Public Class mclsCommDB

        Public mstrPATH As String = ""
        Public mstrPGMID As String = ""
        Public gintSYS_TYPE As Integer
        Public mcnnMate As OracleConnection
        Public mcmdMate As OracleCommand
        Public Xml初期設定 As New mclsXml初期設定

        ' The whole settings file as read, written back by psb共通終了.
        Private mobj設定 As mclsCommDB設定

        Public Sub New()
        End Sub

        Public Function pfc共通開始(ByVal obj As Object) As Boolean
            Try
                Using sr As New StreamReader(Path.Combine(mstrPATH, "clsCommDB.xml"), Encoding.UTF8)
                    mobj設定 = CType(New XmlSerializer(GetType(mclsCommDB設定)).Deserialize(sr), mclsCommDB設定)
                End Using
            Catch ex As Exception
                psbログ出力("設定ファイルを読めませんでした " & ex.Message)
                Return False
            End Try
            Xml初期設定 = mobj設定.Xml初期設定
            gintSYS_TYPE = mobj設定.SYS_TYPE

            ' A database that does not open is only logged here. The form finds mcnnMate closed
            ' and reports it.
            If pfcDBOpen() = False Then
                psbログ出力("データベースに接続できませんでした " & mcnnMate.ConnectionString)
            End If
            mcmdMate = New OracleCommand
            mcmdMate.Connection = mcnnMate
            psbログ出力("起動")
            Return True
        End Function

        Public Function pfcDBOpen() As Boolean
            If mcnnMate Is Nothing Then
                mcnnMate = New OracleConnection("Data Source=" & DBファイル())
            End If
            If mcnnMate.State = ConnectionState.Open Then
                Return True
            End If
            Try
                mcnnMate.Open()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub psb共通終了()
            If mobj設定 Is Nothing Then
                mobj設定 = New mclsCommDB設定
                mobj設定.SYS_TYPE = gintSYS_TYPE
            End If
            mobj設定.Xml初期設定 = Xml初期設定
            ' No xsi/xsd namespace declarations, so the file keeps the plain form it ships in.
            Dim ns As New XmlSerializerNamespaces
            ns.Add("", "")
            Using sw As New StreamWriter(Path.Combine(mstrPATH, "clsCommDB.xml"), False, New UTF8Encoding(False))
                Call New XmlSerializer(GetType(mclsCommDB設定)).Serialize(sw, mobj設定, ns)
            End Using
            psbログ出力("終了")
        End Sub

        Public Sub psbログ出力(ByVal strMSG As String)
            ログ追記(mstrPGMID & vbTab & strMSG)
        End Sub

        Public Sub psbログ出力ERR(ByVal strPGMID As String, ByVal strSQL As String, ByVal obj As Object)
            ログ追記(strPGMID & vbTab & "ERR" & vbTab & strSQL)
        End Sub

        Private Sub ログ追記(ByVal strLine As String)
            File.AppendAllText(Path.Combine(mstrPATH, "clsCommDB.log"),
                               Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & strLine & vbCrLf, New UTF8Encoding(False))
        End Sub

        ' The database file from the settings. A relative path is taken from mstrPATH.
        Private Function DBファイル() As String
            If mobj設定 Is Nothing Then
                Return mstrPATH
            End If
            Return Path.Combine(mstrPATH, mobj設定.データベース)
        End Function

    End Class

    ' The settings the form reads at start. Xml担当者 is written back at end.
    Public Class mclsXml初期設定
        Public Xml会社 As Integer
        Public Xml店舗 As Integer
        Public Xml名称 As String = ""
        Public Xml端末 As Integer
        Public Xml端末名称 As String = ""
        Public Xml担当者 As String = ""
        Public Xml実行チェック As Boolean
        Public Xml処理店舗 As Integer
        Public XmlMATE As Integer
    End Class

    ' The settings file: <clsCommDB> holding <Xml初期設定>, <SYS_TYPE> and <データベース>.
    <XmlRoot("clsCommDB")>
    Public Class mclsCommDB設定
        Public Xml初期設定 As New mclsXml初期設定
        Public SYS_TYPE As Integer
        Public データベース As String = ""
    End Class

End Namespace
