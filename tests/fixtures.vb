''' <summary>Temporary files and the handling of modal dialogs that the tests need.</summary>
Module fixtures
    Function temp_dir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "qualeria-tests", Guid.NewGuid.ToString)
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>A w x h PNG, red with a blue top-left pixel, in a new temporary folder.</summary>
    Function make_png(ByVal w As Integer, ByVal h As Integer) As String
        Dim f As String = Path.Combine(temp_dir(), "photo.png")
        Using b As New Bitmap(w, h)
            Using g As Graphics = Graphics.FromImage(b)
                g.Clear(Color.Red)
            End Using
            b.SetPixel(0, 0, Color.Blue)
            b.Save(f, Imaging.ImageFormat.Png)
        End Using
        Return f
    End Function

    ''' <summary>Runs action, from a timer, on the first open form that match accepts: a modal dialog about to be shown.</summary>
    Sub on_dialog(ByVal match As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Visible AndAlso match(f) Then
                                       t.Stop()
                                       action(f)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Calls a form's private event handler, as the event would.</summary>
    Sub raise(ByVal target As Object, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {target, If(e, EventArgs.Empty)})
    End Sub
End Module
