''' <summary>
''' Copies, replaces or deletes files in the application's startup folder according to a manifest
''' read from RemotePath\Update\. updateProgram first purges leftover "*.ToDelete" files, strips
''' comments and blank lines from the manifest, then handles each "name[;directive]" line.
''' GetPathInFolder keeps every target inside the startup folder, and GetVersion turns dotted
''' versions into comparable strings. Displaced files are renamed with a ".ToDelete" suffix and
''' purged afterwards where possible. The module fields hold the remote path, manifest name and
''' error text, which the properties and updateProgram share.
''' </summary>
Public Module AutoUpdate
    Dim m_RemotePath As String = ""
    Dim m_UpdateFileName As String = "Update.txt"
    ''' <summary>
    ''' This is filled from Dizionario when the module is first used, and the catch block shows it
    ''' unless ErrorMessage has replaced it.
    ''' </summary>
    Dim m_ErrorMessage As String = Dizionario.StringaTesto(1113)

    Public Function updateProgram(Optional ByVal RemotePath As String = "") As Boolean
        Dim RemoteUpdatePath As String
        Dim UpdateText As String
        Dim RigaOrig As String
        Dim FullFileName As String
        Dim Delete_Current_File As Boolean
        Dim Copy_New_File As Boolean
        Dim FullFileNameTemp As String
        Dim FileToDelete As String
        Dim FileExist As Boolean

        'aggiorno remote path
        If (RemotePath = "") Then
            ' An empty argument reuses the last stored path, while a non-empty one is remembered
            ' for later calls made without arguments.
            RemotePath = m_RemotePath
        Else
            m_RemotePath = RemotePath
        End If

        'Imposto variabile di ritono
        updateProgram = False

        'Estensione file da cancellare
        FileToDelete = ".ToDelete"

        'remote file name & path
        RemoteUpdatePath = RemotePath & "\Update\"

        Try
            'verifica se ci sono file da cancellare
            Dim FileName_CancellaFile As String = Dir(Application.StartupPath & "\Update\*" & FileToDelete)
            ' Delete failures are swallowed, so a locked file stops neither the purge nor the
            ' update.
            Do While Not FileName_CancellaFile = ""
                Try
                    'Delete file
                    IO.File.Delete(Application.StartupPath & "\Update\" & FileName_CancellaFile)
                Catch ex As Exception

                End Try
                'Dir() vuoto va in cerca dell'elemento successivo , dir(FileSpec) inizia nuova ricerca 
                FileName_CancellaFile = Dir()
            Loop

            'Get Remote file Content
            UpdateText = IO.File.ReadAllText(RemoteUpdatePath & AutoUpdate.UpdateFileName)

            'Rimuovo a capo, utile per il prossimo controllo
            'Tolgo comment
            'Tolgo righe vuote
            UpdateText = Replace(UpdateText, vbLf, "")
            ' LF is removed first, so both CRLF and CR line endings end up splitting on CR.
            Dim RigheFile() As String = Split(UpdateText, vbCr)
            UpdateText = ""
            'Reconstruct file without comments and lines that are empty
            For Each RigaOrig In RigheFile
                'Toglie commento
                If Not InStr(RigaOrig, "'") = 0 Then
                    RigaOrig = Left(RigaOrig, InStr(RigaOrig, "'") - 1)
                End If

                'Ricostruisce file
                If Not RigaOrig.Trim = "" Then
                    If Not UpdateText = "" Then
                        UpdateText = UpdateText & vbCr
                    End If
                    UpdateText = UpdateText & RigaOrig.Trim
                End If
            Next

            ' The text is split again so that every element is a non-empty, trimmed line.
            RigheFile = Split(UpdateText, vbCr)
            Dim RigheFileDaFare() As String


            For Each RigaOrig In RigheFile
                ' Format string
                RigheFileDaFare = Split(RigaOrig, ";")

                Delete_Current_File = False
                Copy_New_File = False

                ' Each line gets a fresh GUID name in the startup folder. It holds the downloaded
                ' copy and, with ".ToDelete" appended, the displaced original.
                FullFileNameTemp = System.Windows.Forms.Application.StartupPath & "\" & System.Guid.NewGuid.ToString
                ' A name resolving outside the startup folder throws, which ends the whole loop in
                ' the outer catch.
                FullFileName = GetPathInFolder(System.Windows.Forms.Application.StartupPath, RigheFileDaFare(0).Trim)
                FileExist = IO.File.Exists(FullFileName)

                ' With no second field the file is always copied. "delete" only removes, "?"
                ' copies only when the file is absent, and anything else is read as an "a.b.c.d"
                ' version.
                If RigheFileDaFare.Length = 1 Then
                    'Length 1 only file, always overwrite
                    Copy_New_File = True
                    Delete_Current_File = FileExist
                ElseIf RigheFileDaFare(1).Trim = "delete" Then
                    'delete file
                    Delete_Current_File = FileExist
                ElseIf RigheFileDaFare(1).Trim = "?" Then
                    'copy new file if not exist
                    Copy_New_File = Not FileExist
                Else
                    If FileExist Then
                        Dim FullFileNameVersion As FileVersionInfo
                        FullFileNameVersion = FileVersionInfo.GetVersionInfo(FullFileName)
                        Copy_New_File = GetVersion(RigheFileDaFare(1).Trim) > GetVersion(FullFileNameVersion.FileMajorPart & "." & FullFileNameVersion.FileMinorPart & "." & FullFileNameVersion.FileBuildPart & "." & FullFileNameVersion.FilePrivatePart)
                        Delete_Current_File = Copy_New_File
                    Else
                        Copy_New_File = True
                    End If
                End If

                'Start Replacement
                If Copy_New_File Then
                    ' Downloading to the temp name first means a failed copy leaves the current
                    ' file untouched.
                    System.IO.File.Copy(RemoteUpdatePath & RigheFileDaFare(0), FullFileNameTemp)
                End If

                If Delete_Current_File Then
                    ' The current file is renamed aside rather than deleted, and the renamed copy
                    ' is purged after the loop.
                    System.IO.File.Move(FullFileName, FullFileNameTemp & FileToDelete)
                End If

                If Copy_New_File Then
                    ' This must come after the rename above, because the target name has to be
                    ' free first.
                    System.IO.File.Move(FullFileNameTemp, FullFileName)
                End If
            Next

            'Close Wait Form
            FormWaitNewConnection.TopMost = False
            FormWaitNewConnection.Close()

            'verifica se ci sono file da cancellare
            FileName_CancellaFile = Dir(Application.StartupPath & "\*" & FileToDelete)
            ' This purge scans the startup folder, where the renamed originals were placed.
            Do While Not FileName_CancellaFile = ""
                Try
                    'Delete file
                    IO.File.Delete(Application.StartupPath & "\" & FileName_CancellaFile)
                Catch ex As Exception

                End Try
                'Dir() vuoto va in cerca dell'elemento successivo , dir(FileSpec) inizia nuova ricerca 
                FileName_CancellaFile = Dir()
            Loop


            'Mostra messaggio update
            MessageBox.Show(Dizionario.StringaTesto(1125), "Update program", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Success returns False; only the catch below returns True.
            Agg_SW_Eseguito = True
            'No error
            updateProgram = False
        Catch ex As Exception
            'Close Wait Form
            FormWaitNewConnection.TopMost = False
            ' Any read, copy, move or path-check exception lands here, and lines already processed
            ' stay applied.
            FormWaitNewConnection.Close()
            'Show Error File
            MessageBox.Show(ErrorMessage, "Update program", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            'Error
            updateProgram = True
        End Try

    End Function

    Public Property RemotePath() As String
        Get
            Return m_RemotePath
        End Get
        Set(ByVal value As String)
            m_RemotePath = value
        End Set
    End Property

    Public Property UpdateFileName() As String
        Get
            Return m_UpdateFileName
        End Get
        Set(ByVal value As String)
            m_UpdateFileName = value
        End Set
    End Property

    Public Property ErrorMessage() As String
        Get
            Return m_ErrorMessage
        End Get
        Set(ByVal value As String)
            m_ErrorMessage = value
        End Set
    End Property

    Private Function GetPathInFolder(ByVal BaseFolder As String, ByVal RelativeName As String) As String
        ' Forcing exactly one trailing backslash stops "C:\App" from matching "C:\AppX\..." as a
        ' prefix. GetFullPath resolves "..", so "..\x.dll" fails the check.
        Dim BaseFull As String = IO.Path.GetFullPath(BaseFolder.TrimEnd("\"c) & "\")
        Dim FullName As String = IO.Path.GetFullPath(BaseFull & RelativeName)
        If Not FullName.StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase) Then
            Throw New IO.IOException("File name outside the application folder: " & RelativeName)
        End If
        Return FullName
    End Function

    Private Function GetVersion(ByVal Version As String) As String
        Dim arrVersionItems() As String
        Dim result As String
        arrVersionItems = Split(Version, ".")

        ' formattazione stringa
        result = String.Format("{0:00000}{1:00000}{2:00000}{3:00000}", _
                        Int(arrVersionItems(0)), _
                        Int(arrVersionItems(1)), _
                        Int(arrVersionItems(2)), _
                        Int(arrVersionItems(3)))

        Return result
    End Function


End Module
