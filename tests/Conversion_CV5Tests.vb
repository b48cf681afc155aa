Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Drives the form as a user does: its buttons clicked, and its folder dialogs answered on
' folders that each test makes under the Desktop folder, where the dialog lists them.
Public Class Conversion_CV5Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets fresh source and destination folders from the constructor and its own form
    ''' from ShowForm, and Dispose tears all of it down. ClickAndAnswer answers the modal folder
    ''' dialog from a timer, because the button click that opens it does not return until the dialog
    ''' closes. The CAD session lives in a shared field that GetObject reads, so a session left
    ''' running would carry over into the next test.
    ''' </summary>
    Private Shared ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    ''' <summary>
    ''' The GUID suffix keeps parallel or repeated runs apart, and ClickAndAnswer finds the folder
    ''' in the dialog by this file name.
    ''' </summary>
    Private ReadOnly Source As String = Path.Combine(Desktop, "source-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Destination As String = Path.Combine(Desktop, "destination-" & Guid.NewGuid().ToString("N"))
    Private Form As WindowsApplication1.Conversion_CV5

    Public Sub New()
        Directory.CreateDirectory(Source)
        Directory.CreateDirectory(Destination)
        ' Only three of the four names end in .CATPart or .CATProduct, and the assertions expect a
        ' count of 3 and three exports, so notes.txt must be skipped.
        For Each name As String In {"A.CATPart", "B.CATPart", "C.CATProduct", "notes.txt"}
            File.WriteAllText(Path.Combine(Source, name), name)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then Form.Dispose()
        Try
            ' Quitting clears the shared session, so the next test's GetObject finds none and the
            ' form starts a new hidden session instead of reusing this one.
            INFITF.GetObject(, "CATIA.Application").Quit()
        Catch ex As Exception
            ' No session is left running.
        End Try
        Directory.Delete(Source, True)
        Directory.Delete(Destination, True)
    End Sub

    Private Sub ShowForm()
        Form = New WindowsApplication1.Conversion_CV5()
        Form.Show()
    End Sub

    Private Function Control(Of T As Control)(name As String) As T
        ' Find searches nested containers too, and index 0 throws if no control has that name.
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Depth-first and in control order: the first match wins, and Nothing comes back when no
    ''' descendant matches.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(parent As Control, predicate As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            Dim found As T = If(TypeOf child Is T AndAlso predicate(CType(child, T)), CType(child, T), Find(child, predicate))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ' Clicks the button, then in the folder dialog that it opens chooses the folder, or
    ' clicks Cancel when folder is Nothing.
    Private Sub ClickAndAnswer(buttonName As String, folder As String)
        ' A Forms timer ticks on the UI thread, so it keeps firing inside the dialog's modal
        ' message loop while PerformClick is blocked.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' Any open form other than the test's own form is taken to be the dialog.
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot Form)
                If dialog Is Nothing Then Return
                ' It stops before answering, so a later tick cannot act on a second form.
                timer.Stop()
                Dim tree As TreeView = Find(Of TreeView)(dialog, Function(c) True)
                ' Only the first root node's children are searched. When folder is Nothing, or no
                ' child has its name, node stays Nothing and Cancel is clicked.
                Dim node As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode)().FirstOrDefault(Function(n) folder IsNot Nothing AndAlso n.Text = Path.GetFileName(folder))
                tree.SelectedNode = node
                Find(Of Button)(dialog, Function(b) b.Text = If(node Is Nothing, "Cancel", "OK")).PerformClick()
            End Sub
        timer.Start()
        Control(Of Button)(buttonName).PerformClick()
        timer.Dispose()
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub StartAttachesToAnOpenSessionOrStartsAHiddenOne(sessionOpen As Boolean)
        ' Creating an Application registers it as the running session before the form starts.
        Dim opened As INFITF.Application = If(sessionOpen, New INFITF.Application(), Nothing)

        ShowForm()

        Dim session As INFITF.Application = INFITF.GetObject(, "CATIA.Application")
        If sessionOpen Then Assert.Same(opened, session)
        ' An attached session is expected to be made visible, and a newly started one to stay
        ' hidden.
        Assert.Equal(sessionOpen, session.Visible)
        Assert.True(Control(Of Button)("CmdRepOrigine").Enabled)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub SourceFolderCountsItsPartsAndProductsUnlessCancelled(chosen As Boolean)
        ShowForm()

        ClickAndAnswer("CmdRepOrigine", If(chosen, Source, Nothing))

        Assert.Equal(If(chosen, " 3", "..."), Control(Of Label)("LabelNbPart").Text)
        ' On Cancel, the label keeps "..." and Maximum keeps the ProgressBar default of 100.
        Assert.Equal(If(chosen, 3, 100), Control(Of ProgressBar)("ProgressBar1").Maximum)
        Assert.Equal(chosen, Control(Of Button)("CmdRepDestination").Enabled)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub DestinationFolderEnablesExecuterUnlessCancelled(chosen As Boolean)
        ShowForm()
        ' The destination button is enabled only after a source folder is chosen.
        ClickAndAnswer("CmdRepOrigine", Source)

        ClickAndAnswer("CmdRepDestination", If(chosen, Destination, Nothing))

        Assert.Equal(chosen, Control(Of Button)("CmdExecuter").Enabled)
    End Sub

    <Theory>
    <InlineData("RadioButtonSTEP", "stp")>
    <InlineData("RadioButtonIGES", "igs")>
    <InlineData("RadioButton3DXML", "3dxml")>
    <InlineData("RadioButtonVRML", "wrl")>
    <InlineData("RadioButtonSTL", "stl")>
    Public Sub ExecuterExportsEachPartAndProduct(radioButton As String, format As String)
        ShowForm()
        ClickAndAnswer("CmdRepOrigine", Source)
        ClickAndAnswer("CmdRepDestination", Destination)
        Control(Of RadioButton)(radioButton).Checked = True

        Control(Of Button)("CmdExecuter").PerformClick()

        Dim exported As String() = Directory.GetFiles(Destination).OrderBy(Function(f) f).ToArray()
        ' Sorted paths give A, B, C: RadioButtonSTEP yields A.stp, B.stp and C.stp, and notes.txt
        ' yields nothing.
        Assert.Equal({"A", "B", "C"}.Select(Function(n) n & "." & format), exported.Select(AddressOf Path.GetFileName))
        ' ExportData writes "<source> exported as <format>", so each trimmed file ends with, for
        ' example, " as stp".
        Assert.All(exported, Sub(f) Assert.EndsWith(" as " & format, File.ReadAllText(f).TrimEnd()))
        Assert.Equal(3, Control(Of ProgressBar)("ProgressBar1").Value)
    End Sub

    <Fact>
    Public Sub QuitterEndsTheSessionAndClosesTheWindow()
        ShowForm()

        Control(Of Button)("CmdQuitter").PerformClick()

        ' With the session cleared, GetObject falls through to Visual Basic's own lookup, which
        ' finds nothing and throws.
        Assert.ThrowsAny(Of Exception)(Function() INFITF.GetObject(, "CATIA.Application"))
        Assert.True(Form.IsDisposed)
    End Sub
End Class
