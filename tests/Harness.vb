Imports System.Threading

''' <summary>
''' Runs every test on one UI thread, where the program's default instances live, each in a fresh
''' working folder, and answers the modal windows that the program opens.
''' </summary>
Friend Module Harness

    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private uiThread As Thread

    ''' <summary>The default instances, as the program's own code reaches them.</summary>
    Friend Function Forms() As Global.VBjikanwari4.My.MyProject.MyForms
        Return Global.VBjikanwari4.My.MyProject.Forms
    End Function

    ''' <summary>Runs body on the UI thread in a fresh working folder with no form open.</summary>
    Friend Sub Ui(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each a In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         Fresh()
                         body()
                     Catch ex As Exception
                         err = ex
                     Finally
                         CloseAll()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Private Sub Fresh()
        Dim dir = Path.Combine(Path.GetTempPath(), "vbj-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "Data"))
        Directory.SetCurrentDirectory(dir)
    End Sub

    Friend Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        ' The default instances stand in MyForms' fields; a disposed one is made anew on its next use.
        For Each fi In Forms().GetType().GetFields()
            Dim inst = TryCast(fi.GetValue(Forms()), Form)
            If inst IsNot Nothing Then inst.Dispose()
        Next
        ' libgdiplus is not safe across threads: finalize the test's drawing objects while the UI thread waits.
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>
    ''' Starts the program as it starts itself; on a new machine (no Data/basicdata.txt) Form3
    ''' says 呼込できませんでした。, which is answered.
    ''' </summary>
    Friend Function StartProgram() As Global.VBjikanwari4.Form1
        Using New Dialogs()
            Forms.Form1.Show()
        End Using
        Return Forms.Form1
    End Function

    ''' <summary>Writes a file under the working folder, as the program's data files are.</summary>
    Friend Sub WriteData(relative As String, text As String)
        Dim p = Path.Combine(Directory.GetCurrentDirectory(), relative.Replace("\", "/"))
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        File.WriteAllText(p, text)
    End Sub

    ''' <summary>
    ''' While it is in use, answers each modal window that opens with the next of answers (OK when
    ''' none is left) and keeps the captions it closed.
    ''' </summary>
    Friend Class Dialogs
        Implements IDisposable
        Private ReadOnly timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Private ReadOnly answers As Queue(Of DialogResult)
        Public ReadOnly Captions As New List(Of String)
        ''' <summary>Names that a file dialog is given in turn, as a person types one and clicks Save or Open.</summary>
        Public ReadOnly FileNames As New Queue(Of String)

        Public Sub New(ParamArray answers As DialogResult())
            Me.answers = New Queue(Of DialogResult)(answers)
            AddHandler timer.Tick, AddressOf Tick
            timer.Start()
        End Sub

        Private Sub Tick(sender As Object, e As EventArgs)
            ' Only the newest modal window: a question over a file dialog (replace the file?) comes first.
            Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.Modal)
            If f IsNot Nothing Then
                Captions.Add(f.Text)
                Dim box = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                If box IsNot Nothing And FileNames.Count > 0 Then
                    box.Text = Path.GetFullPath(FileNames.Dequeue())
                    ' Clicked after this tick, so that a question it raises is answered by the next one.
                    f.BeginInvoke(New Action(AddressOf f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" Or b.Text = "Open").PerformClick))
                Else
                    f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
                End If
            End If
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class

End Module
