''' <summary>
''' Application-wide state: the open submission, the screen mode, the years this release accepts, and
''' the options. The options live in options.txt beside the program, one name=value per line, and
''' are read the first time any member here is used; frmConfigOptions writes them with SaveOptions.
''' </summary>
Public Module classDESApp

    ''' <summary>
    ''' Screen mode. The screens name each mode differently, so every name of a mode has its value.
    ''' </summary>
    Public Enum UserMode
        Add = 1
        adding = 1
        ADDCMD = 1
        ADDMODE = 1
        Add_mode = 1
        Update = 2
        updating = 2
        UPDATECMD = 2
        Update_mode = 2
        Delete = 3
        deleting = 3
        DELETECMD = 3
        Delete_mode = 3
        ' Correcting records: navigation ignores completeness.
        CheckingA = 4
    End Enum

    Public submission As classSubmission
    Public mode As UserMode
    ' The open submission changed since it was opened or backed up.
    Public subChanged As Boolean
    ' Activity year this release accepts.
    Public validYears As String = "2024"

    ' Options (names as in options.txt). Folders are relative to the current directory, like data\.
    Public blnBranch As Boolean = False
    Public strBranchPrefix As String = ""
    Public blnAutoTab As Boolean = False
    Public blnDispLocNames As Boolean = True
    Public blnWarnBeforeSave As Boolean = True
    Public blnEditBeforeSave As Boolean = True
    Public blnSaveIncomplete As Boolean = True
    ' "NB" = no automatic backup, any other value backs up a changed submission.
    Public strAutoBack As String = "NB"
    Public strAutobackDir As String = "backup"
    Public strEncSubDir As String = "export" & Path.DirectorySeparatorChar
    Public strImExDir As String = "export" & Path.DirectorySeparatorChar

    Private ReadOnly optionNames() As String = {"blnBranch", "strBranchPrefix", "blnAutoTab", "blnDispLocNames", _
        "blnWarnBeforeSave", "blnEditBeforeSave", "blnSaveIncomplete", "strAutoBack", "strAutobackDir", "strEncSubDir", "strImExDir"}
    ' Declared last so that the defaults above are set before the file is read.
    Private ReadOnly optionsLoaded As Boolean = LoadOptions()
    ' Dialogs that dispose themselves end as on Windows also under Mono.
    Private ReadOnly modalDialogsRepaired As Boolean = ModalDialogRepair.Install()

    Private Function OptionsFile() As String
        Return Path.Combine(Application.StartupPath, "options.txt")
    End Function

    Private Function LoadOptions() As Boolean
        Try
            If File.Exists(OptionsFile) Then
                For Each line As String In File.ReadAllLines(OptionsFile)
                    Dim i As Integer = line.IndexOf("="c)
                    If i > 0 AndAlso Array.IndexOf(optionNames, line.Substring(0, i)) >= 0 Then
                        Dim fld As Reflection.FieldInfo = GetType(classDESApp).GetField(line.Substring(0, i))
                        fld.SetValue(Nothing, Convert.ChangeType(line.Substring(i + 1), fld.FieldType))
                    End If
                Next
            End If
            ' The default folders are made here so that backup and export work from the start.
            Directory.CreateDirectory(strAutobackDir)
            Directory.CreateDirectory(strEncSubDir)
            Directory.CreateDirectory(strImExDir)
        Catch ex As Exception
            classSubmission.LogError("Loading options failed - " & ex.Message)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Writes the current options to options.txt.
    ''' </summary>
    Public Sub SaveOptions()
        Dim lines As New List(Of String)
        For Each name As String In optionNames
            lines.Add(name & "=" & CStr(GetType(classDESApp).GetField(name).GetValue(Nothing)))
        Next
        File.WriteAllLines(OptionsFile, lines.ToArray)
    End Sub

    ''' <summary>
    ''' Names (RID-agency-year, without .sdf) of the submission files in the data folder.
    ''' </summary>
    Public Function GetSubmissionList() As List(Of String)
        Dim list As New List(Of String)
        For Each file As String In Directory.GetFiles("data", "*.sdf")
            Dim name As String = Path.GetFileNameWithoutExtension(file)
            If name <> "template" And name <> "CENSUS" And name <> "SecuritiesTable" Then list.Add(name)
        Next
        list.Sort()
        Return list
    End Function

    ''' <summary>
    ''' first and second joined by separator; only second when first is empty.
    ''' </summary>
    Public Function AppendWithSeparator(ByVal first As String, ByVal second As String, ByVal separator As String) As String
        If first = "" Then Return second
        Return first & separator & second
    End Function

End Module
