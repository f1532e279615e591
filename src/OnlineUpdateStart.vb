Imports System.IO
Imports System.Net
Public Class OnlineUpdateStart
  ''' <summary>
  ''' Incremented by DownloadItem once per chunk read.
  ''' </summary>
  Private intProg As Integer
  ''' <summary>
  ''' Tick counter that drives the progress bar value.
  ''' </summary>
  Private x As Integer
  ''' <summary>
  ''' Set by StartUpdate when it finishes; the next timer tick then closes the form.
  ''' </summary>
  Dim bolAbort As Boolean = False
  ''' <summary>
  ''' True while StartUpdate shows a message, so the timer holds the bar at full instead of
  ''' animating it.
  ''' </summary>
  Dim bolStopProg As Boolean = False
  '-------------------------------------------------------------------------------------------------

  ' Declare Variable
  Private strWordsStringForm As String
  Private strWordsStringCode As String
  ''' <summary>
  ''' Both language strings must be loaded before the gwF calls below, since gwF looks words up in
  ''' strWordsStringForm. The timer is started before the worker so the bar moves while StartUpdate
  ''' runs on the worker thread.
  ''' </summary>
  Private Sub OnlineUpdateStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Load Form Language
    strWordsStringForm = LoadLanguageFile(gblLanguage, Me.Name & "-Form")
    ' Load Languagestring for code
    strWordsStringCode = LoadLanguageFile(gblLanguage, Me.Name & "-Code")
    Me.Text = gwF(Me.Name)
    lblTitel.Text = gwF(lblTitel.Name)
    lblGeduld.Text = gwF(lblGeduld.Name)
    cmdCancel.Text = gwF(cmdCancel.Name)
    ProgressBar.Maximum = 100
    ProgressBar.Minimum = 0
    Timer.Enabled = True

    BackgroundWorker.RunWorkerAsync()
  End Sub

  Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
    ' x climbs by one per tick. Past the maximum, 101 / 3 gives 33.67, which becomes 34 on
    ' assignment to Integer, so the bar loops between 34 and 100. Refresh repaints the form.
    x += 1
    Refresh()
    If x > ProgressBar.Maximum Then
      x = x / 3
    Else
      If bolStopProg = False Then
        ProgressBar.Value = x
      Else
        ProgressBar.Value = ProgressBar.Maximum
        lblTitel.Text = gwC("txtDownloadUpdater")
        x = 0
      End If
    End If
    ' Read on the UI thread after the worker thread sets it at the end of StartUpdate.
    If bolAbort = True Then Me.Close()
  End Sub
  Public Function DownloadItem(ByVal sURL As String, ByVal strFile As String, ByVal strFolder As String) As Boolean

    ' Creates the target folder first. An error here is thrown to the caller, because it happens
    ' outside the Try.
    If Not Directory.Exists(Path.GetDirectoryName(Path.Combine(strFolder, strFile))) Then
      Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(strFolder, strFile)))
    End If

    Dim objfile As System.IO.FileStream
    Dim objBinaryReader As System.IO.BinaryReader
    Dim objBinaryWriter As System.IO.BinaryWriter
    Dim iReadCount As Integer
    Dim btContent(1024) As Byte

    Dim bResult As Boolean

    Dim iURI As Uri = Nothing
    Dim response As HttpWebResponse = Nothing

    ' The result of TryCreate is not checked. If the URL is not valid, iURI stays Nothing, the
    ' next line throws inside the Try, and the function returns False.
    Uri.TryCreate(sURL, UriKind.Absolute, iURI)

    Try
      Dim request As HttpWebRequest = CType(HttpWebRequest.Create(iURI.AbsoluteUri), HttpWebRequest)
      response = CType(request.GetResponse(), HttpWebResponse)

      objfile = New FileStream(Path.Combine(strFolder, strFile), FileMode.Create)
      objBinaryReader = New BinaryReader(response.GetResponseStream())
      objBinaryWriter = New BinaryWriter(objfile)

      ' Copies the response in chunks of up to 1024 bytes. Read returns 0 at the end of the
      ' stream, so the last pass writes nothing and the loop condition (0 compared with Nothing)
      ' ends it.
      Do
        iReadCount = objBinaryReader.Read(btContent, 0, 1024)
        objBinaryWriter.Write(btContent, 0, iReadCount)

        intProg = intProg + 1

      Loop While iReadCount <> Nothing

      bResult = True

    Catch ex As Exception
      bResult = False
    Finally
      'Run a cleanup of objects used.
      If objBinaryWriter IsNot Nothing Then objBinaryWriter.Close()
      If objBinaryReader IsNot Nothing Then objBinaryReader.Close()
      If objfile IsNot Nothing Then objfile.Close()
      If response IsNot Nothing Then response.Close()
    End Try
    ' A failed or broken transfer leaves no file, neither a part nor one of an earlier check.
    If Not bResult Then File.Delete(Path.Combine(strFolder, strFile))

    Return bResult
  End Function
  Public Sub StartUpdate()
    Dim versfileNext As String = "version.new.dat"
    Dim strNewversionFromServer As String
    ' Removes every "b" from the running version, with case-sensitive matching, to build the name
    ' of the server file; for example "1.2b" becomes "1.2".
    Dim versfileCurrent As String = Replace(gblVersion, "b", "", 1, , CompareMethod.Binary)

    DownloadItem("http://www.update-server.example/download-free/update/version-" & versfileCurrent & ".dat", versfileNext, gblUpdateExePfad)
    ' Abbrechen ends the check: no message, no download, no start.
    If BackgroundWorker.CancellationPending Then Exit Sub

    ' Reads the Version key of the Trainer section. When ReadSettings returns the default "leer",
    ' the program is reported as up to date.
    strNewversionFromServer = ReadSettings(gblUpdateExePfad & gblSla & versfileNext, "Trainer", "Version", "leer")

    If strNewversionFromServer <> "leer" Then
      ' Compares against gblVersion as it stands, not the stripped form used in the URL.
      If strNewversionFromServer <> gblVersion Then
        bolStopProg = True
        If MsgBox(gwC("txtDieVersion") & " " & strNewversionFromServer & " " & gwC("txtStehtBereit") & vbNewLine & gwC("txtSollHerunterladen"), MsgBoxStyle.YesNo, gwC("txtUpdate")) = MsgBoxResult.Yes Then
          bolStopProg = False
          ' A previous copy is deleted first so the Exists check after the download shows whether
          ' a new copy arrived. Errors from the delete are ignored.
          If IO.File.Exists(gblUpdateExePfad & gblSla & "Zehnfingertrainer-OnlineUpdate.exe") Then
            Try
              File.Delete(gblUpdateExePfad & gblSla & "Zehnfingertrainer-OnlineUpdate.exe")
            Catch ex As Exception
            End Try
          End If
          DownloadItem("http://www.update-server.example/download-free/update/Zehnfingertrainer-OnlineUpdate.exe", "Zehnfingertrainer-OnlineUpdate.exe", gblUpdateExePfad)
          If BackgroundWorker.CancellationPending Then Exit Sub
          If IO.File.Exists(gblUpdateExePfad & gblSla & "Zehnfingertrainer-OnlineUpdate.exe") Then

            Dim update As String = gblUpdateExePfad & gblSla & "Zehnfingertrainer-OnlineUpdate.exe"
            ' Starts the updater through the shell with the runas verb, which asks for elevation,
            ' and passes the application folder as its argument. End then stops this program at
            ' once.
            Dim runparam As New ProcessStartInfo(update)
            runparam.UseShellExecute = True
            runparam.Verb = "runas"
            runparam.WorkingDirectory = gblUpdateExePfad
            runparam.Arguments = gblMyApplicationDirectoryPath
            System.Diagnostics.Process.Start(runparam)

            End
          Else
            bolStopProg = True
            MsgBox(gwC("txtNoUpadtePossible"), MsgBoxStyle.Information, gwC("txtUpdate"))
          End If
        End If
      Else
        ' The version file is removed only when the versions match.
        File.Delete(gblUpdateExePfad & gblSla & versfileNext)
        bolStopProg = True
        MsgBox(gwC("txtProgramAtkuell"), MsgBoxStyle.Information, gwC("txtUpdate"))
      End If
    Else
      bolStopProg = True
      MsgBox(gwC("txtProgramAtkuell"), MsgBoxStyle.Information, gwC("txtUpdate"))
    End If
    bolAbort = True
  End Sub
  Private Sub BackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker.DoWork
    StartUpdate()
  End Sub

  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    ' CancelAsync only sets CancellationPending. StartUpdate checks it after each download, so a
    ' transfer already running continues.
    BackgroundWorker.CancelAsync()
    Me.Close()

  End Sub

    '-------------------------------------------------------------------------------------------------
  ' Form Language
  Public Function gwF(ByVal strWord As String)
    ' Looks the word up in the form strings loaded in OnlineUpdateStart_Load. With no return type
    ' declared, the result is an Object.
    gwF = GetWord(strWord, strWordsStringForm)
  End Function
  '-------------------------------------------------------------------------------------------------

  ' Code language
  Public Function gwC(ByVal strWord As String)
    gwC = GetWord(strWord, strWordsStringCode)
  End Function
  '-------------------------------------------------------------------------------------------------
End Class
