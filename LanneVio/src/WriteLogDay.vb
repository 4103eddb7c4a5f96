' Appends timestamped, comma-separated lines to one log file per day of the month, in a folder
' that defaults to the user's application-data area. Every mWriteLog call first runs CreateFile,
' which sets the DD.log name and empties a file left from an earlier month, then opens the file in
' append mode for one line. The job and module names are instance state that goes into each line.
' Any exception is swallowed, so writing a log never throws to the caller.
Imports System.IO
Imports System.Text

Public Class WriteLogDay

    Dim mdt As String
    Dim mFn As String
    Dim _path, _job, _module As String
    Public Property pLogFilePath() As String
        Get
            Return _path
        End Get
        Set(ByVal Value As String)
            _path = Value
        End Set
    End Property
    Public ReadOnly Property pLogFileFullPath() As String
        Get
            ' mFn is set only by CreateFile, so this path is complete only once a write has run.
            ' The check adds a backslash when the folder lacks one.
            If _path.Substring(_path.Length - 1, 1) <> "\" Then
                Return (_path & "\" + mFn)
            Else
                Return (_path & mFn)
            End If
        End Get
    End Property
    Public Property pJobName() As String
        Get
            Return _job
        End Get
        Set(ByVal Value As String)
            _job = Value
        End Set
    End Property
    Public Property pModuleName() As String
        Get
            Return _module
        End Get
        Set(value As String)
            _module = value
        End Set
    End Property


    Public Sub New(Optional isDefaultPath As Boolean = True)
        If isDefaultPath Then
            ' When isDefaultPath is False, _path stays unset, and pLogFilePath must be assigned
            ' before the first write.
            _path = (Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + Application.CompanyName + "\" + My.Application.Info.ProductName + "\Log\")
        End If
    End Sub

    ''' <summary>
    ''' ログを書き込む（拡張シグニチャ）
    ''' </summary>
    ''' <param name="msg">メッセージ</param>
    ''' <remarks></remarks>
    Public Sub mWriteLog(msg As String)
        mWriteLog(_module, msg, "")
    End Sub

    ''' <summary>
    ''' ログを書き込む（拡張シグニチャ）
    ''' </summary>
    ''' <param name="msg1">メッセージ1</param>
    ''' <param name="msg2">メッセージ2</param>
    ''' <remarks></remarks>
    Public Sub mWriteLog(msg1 As String, msg2 As String)
        mWriteLog(_module, msg1, msg2)
    End Sub

    ''' <summary>
    ''' ログを書き込む
    ''' </summary>
    ''' <param name="mn">モジュール名</param>
    ''' <param name="msg1">メッセージ1</param>
    ''' <param name="msg2">メッセージ2</param>
    ''' <remarks></remarks>
    Public Sub mWriteLog(mn As String, msg1 As String, msg2 As String)
        Dim sb As New StringBuilder("")
        Dim sysdt As DateTime
        Dim outs As StreamWriter = Nothing
        Try
            sysdt = DateTime.Now
            CreateFile(sysdt)
            sb.Append(sysdt.ToString("yyyy/MM/dd"))
            sb.Append(" ")
            sb.Append(sysdt.ToString("HH:mm:ss"))
            ' VB's string <> treats Nothing like "", so an unset job, module or message is left
            ' out together with its comma. For example, job "Batch", module "" and message "Start"
            ' give "<date> <time>,Batch,Start".
            If _job <> "" Then
                sb.Append(",")
                sb.Append(_job)
            End If
            If mn <> "" Then
                sb.Append(",")
                sb.Append(mn)
            End If
            If msg1 <> "" Then
                sb.Append(",")
                sb.Append(msg1)
            End If
            If msg2 <> "" Then
                sb.Append(",")
                sb.Append(msg2)
            End If
            ' The writer is opened with Encoding.Default and closed for each line, so the file is
            ' not held open between calls.
            outs = New StreamWriter(pLogFileFullPath, True, Encoding.Default)
            outs.WriteLine(sb.ToString())
            outs.Flush()
            outs.Close()
            outs.Dispose()
        Catch ex As Exception

        Finally
            outs = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' LogFileの作成
    ''' </summary>
    ''' <param name="createDt">対象Date</param>
    ''' <remarks></remarks>
    Protected Sub CreateFile(createDt As Date)
        Dim nextDt As Date
        Dim infoF As FileInfo
        Dim recreateFlg As Boolean = False
        Dim outs As StreamWriter

        mdt = createDt.ToString("yyyy/MM/dd")
        ' The name is only the day number, so the 5th gives "05.log", and the same name comes back
        ' on the 5th of every month.
        mFn = createDt.Day.ToString("00") & ".log"
        infoF = New FileInfo(pLogFileFullPath)

        If File.Exists(pLogFileFullPath) Then
            nextDt = File.GetLastWriteTime(pLogFileFullPath)
            ' A file last written on a different date belongs to an earlier month, so it is
            ' deleted and recreated empty instead of being appended to.
            If mdt <> nextDt.ToString("yyyy/MM/dd") Then
                File.Delete(pLogFileFullPath)
                recreateFlg = True
            End If
        Else
            recreateFlg = True
        End If

        If recreateFlg Then
            ' CreateDirectory also builds any missing parent folders and does nothing when the
            ' folder already exists.
            Directory.CreateDirectory(infoF.DirectoryName)
            outs = File.CreateText(pLogFileFullPath)
            outs.Close()
            outs.Dispose()
        End If
        infoF = Nothing
        outs = Nothing
    End Sub
End Class
