' The tests share %SystemRoot%, the stand-in's record, the registry and the UI thread's forms.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points %SystemRoot% at stubs/, so that Main starts the msiexec stand-in, and answers the modal
''' message boxes that the program shows.
''' </summary>
Friend Module StandIn
    Private ReadOnly System32 As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "System32"))
    Private ReadOnly Record As String = Path.Combine(System32, "msiexec.args")
    Friend ReadOnly Platform As String = If(Environment.Is64BitOperatingSystem, "x64", "x86")

    ''' <summary>
    ''' Runs Action with the stand-in's earlier record removed, and returns the arguments it got,
    ''' or Nothing when it was not started.
    ''' </summary>
    Function MsiExecArguments(Action As Action) As String()
        Environment.SetEnvironmentVariable("SystemRoot", Path.GetDirectoryName(System32))
        File.Delete(Record)
        Action()
        Return If(File.Exists(Record), File.ReadAllLines(Record), Nothing)
    End Function

    ''' <summary>
    ''' Runs Action on this thread and answers the message box it shows with Answer;
    ''' returns the box's message, or Nothing when none was shown.
    ''' </summary>
    Function AnswerMessageBox(Answer As DialogResult, Action As Action) As String
        Dim Message As String = Nothing
        Using Timer As New Timer With {.Interval = 100}
            AddHandler Timer.Tick,
                Sub()
                    For Each Box As Form In Application.OpenForms.OfType(Of Form)().ToArray()
                        ' Mono's MessageBox keeps its message in this field.
                        Dim Text = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If Text IsNot Nothing Then
                            Message = CStr(Text.GetValue(Box))
                            Box.DialogResult = Answer
                        End If
                    Next
                End Sub
            Timer.Start()
            Action()
        End Using
        Return Message
    End Function

    Function Find(Of T As Control)(Parent As Control, Name As String) As T
        Return DirectCast(Parent.Controls.Find(Name, True).Single(), T)
    End Function
End Module
