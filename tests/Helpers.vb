''' <summary>
''' The program's own default forms, and the two things a user does that a test cannot: drop on
''' the basket and answer a message box.
''' </summary>
Module Helpers
    Public ReadOnly Property Forms As Global.zero.My.MyProject.MyForms
        Get
            Return Global.zero.My.MyProject.Forms
        End Get
    End Property

    Public Function NewFolder(Optional ByVal parent As String = Nothing) As String
        Dim folder As String = Path.Combine(If(parent, Path.GetTempPath()), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Raises Form2's DragDrop with the paths as a FileDrop.</summary>
    Public Sub Drop(ByVal ParamArray paths() As String)
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.Form2, {e})
    End Sub

    ''' <summary>Runs action, closing each modal window it opens; returns their captions.</summary>
    Public Function Answering(ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.Modal Then captions.Add(f.Text) : f.Close()
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return captions
    End Function
End Module
