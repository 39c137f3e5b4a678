Imports System.Reflection

''' <summary>
''' Drives UPA's forms as a user would: raises a control's own events, reads the stand-ins' log,
''' and answers the message boxes that a step opens so that no test waits on one.
''' </summary>
Module Helpers
    ''' <summary>A new Form1 as the program creates it (its default instance), loaded and shown.</summary>
    Function NewForm1() As Form1
        Ultimate_Power_Assistant.My.MyProject.Forms.Form1 = Nothing
        Dim form = Ultimate_Power_Assistant.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Raises an event of a control, menu item, timer or tray icon, e.g. Raise(button, "Click").</summary>
    Sub Raise(target As Object, eventName As String)
        target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic,
                                   Nothing, {GetType(EventArgs)}, Nothing).Invoke(target, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Runs a step and closes the message boxes it shows; returns their texts.</summary>
    Function Messages(theStep As Action) As String
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                                        texts.Add(String.Join(" ", box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                                  Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(box))))
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        theStep()
        closer.Stop()
        closer.Dispose()
        Return String.Join(vbLf, texts)
    End Function

    ReadOnly StubLog As String = Environment.GetEnvironmentVariable("UPA_STUB_LOG")

    ''' <summary>Where the stand-ins' log ends now; later lines are what came after.</summary>
    Function LogMark() As Long
        Return If(IO.File.Exists(StubLog), New IO.FileInfo(StubLog).Length, 0)
    End Function

    ''' <summary>The lines that the stand-ins logged since the mark, after waiting up to 10 s for the expected one.</summary>
    Function LoggedSince(mark As Long, Optional expected As String = Nothing) As String()
        Dim lines As String() = {}
        For i = 1 To 100
            If IO.File.Exists(StubLog) Then
                Using file As New IO.FileStream(StubLog, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                    file.Seek(mark, IO.SeekOrigin.Begin)
                    lines = New IO.StreamReader(file).ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
                End Using
            End If
            If expected Is Nothing OrElse lines.Contains(expected) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return lines
    End Function
End Module
