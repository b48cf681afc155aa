' Batch-exports the CATPart and CATProduct files of one folder to STEP, IGES, 3DXML, VRML or STL
' through a CATIA session. On load the form attaches to a running CATIA or starts a hidden one.
' The source-folder handler counts the matching files to size the progress bar and enables the
' destination button, which in turn enables the run button. The run handler opens each matching
' file, exports it under its base name into the destination folder and closes it. The two folder
' paths and the count are the state these handlers share.
Imports INFITF

Public Class Conversion_CV5
    Public PathOrigine As String = ""
    Public PathDestination As String = ""
    ''' <summary>
    ''' Number of matching files found in the last source folder chosen; it becomes the progress bar
    ''' maximum.
    ''' </summary>
    Public compteurMax As Integer = 0

    Private Sub ButtonRepOrigine_Click(sender As System.Object, e As System.EventArgs) Handles CmdRepOrigine.Click

        Dim CATIA As Application = GetObject(, "CATIA.Application")
        Dim dlg As New FolderBrowserDialog()
        Dim currentFolder As Folder
        Dim file As File

        'Ouverture bouton repertoire origine ...
        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' On Cancel the previous PathOrigine stays, so the count below is redone for the
            ' folder chosen before.
            PathOrigine = dlg.SelectedPath
            CmdRepDestination.Enabled = True
        End If
        ' Cancelled before any folder was chosen: there is nothing to count.
        If PathOrigine = "" Then Exit Sub

        'Comptage nbre de CATPart et CATProduct .....
        currentFolder = CATIA.FileSystem.GetFolder(PathOrigine)

        ' Reset so that choosing a folder again does not add to the old total.
        compteurMax = 0
        For Each file In currentFolder.Files

            Dim itemEXT As String = System.IO.Path.GetExtension(file.Name)

            ' The test is case-sensitive, so a file ending in ".catpart" is not counted. The run
            ' loop uses the same test, which keeps the count in step with the progress.
            If itemEXT = ".CATPart" Or itemEXT = ".CATProduct" Then
                compteurMax = compteurMax + 1
            End If
        Next

        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = compteurMax

        LabelNbPart.Text = Str(compteurMax)

    End Sub

    ''' <summary>
    ''' GetObject attaches to a CATIA that is already running and shows it. If none is running it
    ''' fails, and a new hidden instance is created instead.
    ''' </summary>
    Private Sub Conversion_CV5_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Dim CATIA As Application = GetObject(, "CATIA.Application")
            CATIA.Visible = True
        Catch ex As Exception
            Dim CATIA As Application = CreateObject("CATIA.Application")
            CATIA.Visible = False
        End Try
        CmdRepOrigine.Enabled = True
    End Sub

    Private Sub CmdQuitter_Click(sender As System.Object, e As System.EventArgs) Handles CmdQuitter.Click
        Dim CATIA As Application = GetObject(, "CATIA.Application")
        ' Quit ends whichever CATIA session GetObject found, including one the user had open
        ' before.
        CATIA.Quit()
        Me.Close()
    End Sub

    Private Sub CmdExecuter_Click(sender As System.Object, e As System.EventArgs) Handles CmdExecuter.Click

        Dim CATIA As Application = GetObject(, "CATIA.Application")
        Dim file As File
        Dim currentFolder As Folder
        Dim DocToSave As Document
        Dim Extension As String = ".stp"
        Dim ExportFormat As String = "stp"
        Dim compteur As Integer
        ' Saved so that the user's alert setting can be restored after the loop.
        Dim FileAlerts As Boolean = CATIA.DisplayFileAlerts


        'Paramétrage de la conversion ...
        If RadioButtonSTEP.Checked = True Then
            Extension = ".stp"
            ExportFormat = "stp"
        End If

        If RadioButtonIGES.Checked = True Then
            Extension = ".igs"
            ExportFormat = "igs"
        End If

        If RadioButton3DXML.Checked = True Then
            Extension = ".3dxml"
            ExportFormat = "3dxml"
        End If

        If RadioButtonVRML.Checked = True Then
            Extension = ".wrl"
            ExportFormat = "wrl"
        End If

        If RadioButtonSTL.Checked = True Then
            Extension = ".stl"
            ExportFormat = "stl"
        End If

        currentFolder = CATIA.FileSystem.GetFolder(PathOrigine)

        compteur = 0
        ProgressBar1.Value = compteur

        'boucle de conversion ....
        For Each file In currentFolder.Files

            Dim itemEXT As String = System.IO.Path.GetExtension(file.Name)
            Dim itemBaseName As String = System.IO.Path.GetFileNameWithoutExtension(file.Name)
            Dim itempath As String = currentFolder.Path & "\" & file.Name

            ' Turns off the application's alert dialogs so that a prompt cannot stop the batch
            ' halfway through. They are set back as they were once the batch is done.
            CATIA.DisplayFileAlerts = False

            If itemEXT = ".CATPart" Or itemEXT = ".CATProduct" Then

                DocToSave = CATIA.Documents.Open(itempath)
                Try
                    ' For example, Bracket.CATPart with IGES selected is written to the
                    ' destination folder as Bracket.igs.
                    DocToSave.ExportData(PathDestination & "\" & itemBaseName & Extension, ExportFormat)
                Finally
                    ' Finally closes the document even when the export throws, so no document is
                    ' left open.
                    DocToSave.Close()
                End Try
                compteur = compteur + 1
                ProgressBar1.Value = compteur

            End If
        Next file
        CATIA.DisplayFileAlerts = FileAlerts

    End Sub

    Public Sub CmdRepDestination_Click(sender As System.Object, e As System.EventArgs) Handles CmdRepDestination.Click

        Dim dlg As New FolderBrowserDialog()

        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' On Cancel the previous destination is kept.
            PathDestination = dlg.SelectedPath
            CmdExecuter.Enabled = True
        End If

    End Sub

End Class
