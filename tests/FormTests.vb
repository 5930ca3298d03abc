''' <summary>
''' The form's jobs, run as a user would: the window is shown on an STA thread of its own and its buttons
''' are pressed. Under Mono the open dialog and the message box are forms in Application.OpenForms, so
''' a Timer answers them while they wait.
''' </summary>
Public Class FormTests

    ''' <summary>
    ''' Resolved against the test assembly's base directory, so it does not depend on the working
    ''' directory; XCDTests reads the same file, and every count, title and size asserted below
    ''' rests on its contents.
    ''' </summary>
    Friend Shared ReadOnly Sample As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "classic.car")

    ''' <summary>
    ''' Each test gets a new form on its own thread, and the test body runs on that thread. The STA
    ''' apartment is what WinForms needs for the open dialog. The Using disposes the form even when
    ''' an assertion throws.
    ''' </summary>
    Private Shared Sub WithForm(ByVal test As Action(Of XCD_Client_Form))
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    Using form As New XCD_Client_Form
                        form.Show()
                        test(form)
                    End Using
                Catch ex As Exception
                    ' The exception is kept here rather than rethrown, because an exception
                    ' escaping a thread would not reach the test runner.
                    failure = ex
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        ' A background thread cannot keep the test process alive if the join below gives up on it.
        thread.IsBackground = True
        thread.Start()
        ' If a dialog is never answered, the thread stays blocked; the one-minute limit turns that
        ' hang into a failed test.
        If Not thread.Join(TimeSpan.FromMinutes(1)) Then Throw New TimeoutException("The form did not finish.")
        ' The exception is rethrown on the caller's thread with its original stack trace, so the
        ' runner reports the assertion that failed inside the form.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Recursion reaches controls nested in containers, which is where a dialog's buttons and
        ' boxes may sit; each control's descendants come before the control itself.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) AllControls(c).Concat({c}))
    End Function

    ''' <summary>
    ''' Presses Select CAR File, types the path into the open dialog's empty ComboBox and presses Open;
    ''' a message box that follows is closed with OK.
    ''' </summary>
    Private Shared Sub SelectCarFile(ByVal form As XCD_Client_Form, ByVal path As String)
        ' A WinForms Timer ticks on this thread's message loop, so it still fires while a modal
        ' dialog runs its own loop. Disposing it once the click returns stops it from answering
        ' later dialogs.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' The list is a snapshot, because pressing Open or OK closes a form and would
                    ' change OpenForms during the loop.
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToList()
                        Dim buttons = AllControls(dialog).OfType(Of Button)()
                        ' The empty ComboBox is taken to be the file-name box. Once the path has
                        ' been typed it is no longer empty, so a later tick does not type it
                        ' again.
                        Dim fileName = AllControls(dialog).OfType(Of ComboBox).FirstOrDefault(Function(c) c.Text = "")
                        If fileName IsNot Nothing AndAlso buttons.Any(Function(b) b.Text = "Open") Then
                            fileName.Text = path
                            buttons.First(Function(b) b.Text = "Open").PerformClick()
                        ElseIf buttons.Any(Function(b) b.Text = "OK") Then
                            buttons.First(Function(b) b.Text = "OK").PerformClick()
                        End If
                    Next
                End Sub
            timer.Start()
            ' PerformClick returns only after the dialog and any message box have closed; the
            ' timer's ticks close them.
            form.btnSelectCARFile.PerformClick()
        End Using
    End Sub

    Private Shared Function ItemButtonsEnabled(ByVal form As XCD_Client_Form) As Boolean()
        Return {form.btnGetPictureTitle.Enabled, form.btnShowPicture.Enabled, form.btnGetValue.Enabled}
    End Function

    <Fact>
    Public Sub LoadFillsTheTagsAndDisablesTheItemButtons()
        WithForm(Sub(form)
                     ' The tag list is filled when the form loads, before any file is chosen.
                     Assert.Equal(15, form.cboTagName.Items.Count)
                     Assert.Equal("Tank Volume", form.cboTagName.Items(14))
                     Assert.Equal("Year", form.cboTagName.Text)
                     Assert.Equal({False, False, False}, ItemButtonsEnabled(form))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SelectCarFileShowsTheCollection()
        WithForm(Sub(form)
                     SelectCarFile(form, Sample)
                     Assert.Equal(Sample, form.txtFFN.Text)
                     Assert.Equal("Classic Cars", form.txtCollectionTitle.Text)
                     Assert.Equal("3", form.txtCollectionItemCount.Text)
                     Assert.Equal("2", form.txtCollectionVersion.Text)
                     Assert.Equal("1.0", form.txtCollectionXCDVersion.Text)
                     ' Indexes are zero-based, so three cars give a maximum of 2.
                     Assert.Equal(2D, form.nudItem.Maximum)
                     Assert.Equal({True, True, True}, ItemButtonsEnabled(form))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SelectCarFileRejectsAFileThatIsNotACarFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "not-a-car-file.car")
        ' This text is not XML, so loading it throws and IsCarFile gives False.
        IO.File.WriteAllText(path, "Year: 1967")
        WithForm(Sub(form)
                     SelectCarFile(form, path)
                     Assert.Equal("", form.txtFFN.Text)
                     Assert.Equal("", form.txtCollectionTitle.Text)
                     Assert.Equal({False, False, False}, ItemButtonsEnabled(form))
                 End Sub)
    End Sub

    <Fact>
    Public Sub GetPictureTitleShowsTheChosenItemsTitle()
        WithForm(Sub(form)
                     SelectCarFile(form, Sample)
                     form.nudItem.Value = 1
                     form.btnGetPictureTitle.PerformClick()
                     Assert.Equal("Blue roadster, from above", form.txtPictureTitle.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ShowPictureFitsTheWidthAndKeepsTheShape()
        WithForm(Sub(form)
                     SelectCarFile(form, Sample)
                     Dim boxWidth As Integer = form.picCarImage.Width
                     'A wide picture, then a tall one
                     For Each item In {(Index:=0, Width:=64, Height:=32), (Index:=1, Width:=36, Height:=48)}
                         form.nudItem.Value = item.Index
                         form.btnShowPicture.PerformClick()
                         Assert.Equal(New Size(item.Width, item.Height), form.picCarImage.Image.Size)
                         Assert.Equal(boxWidth, form.picCarImage.Width)
                         'The form reckons in whole twips-per-pixel units, so the shape is kept to within 3%
                         Dim shape As Double = item.Height / item.Width
                         ' For the 64 by 32 picture the shape is 0.5, so a box height between
                         ' 0.485 and 0.515 of its width passes.
                         Assert.InRange(form.picCarImage.Height / boxWidth, shape * 0.97, shape * 1.03)
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub GetValueShowsTheChosenTag()
        WithForm(Sub(form)
                     SelectCarFile(form, Sample)
                     form.nudItem.Value = 1
                     form.cboTagName.SelectedItem = "Tank Volume"
                     form.btnGetValue.PerformClick()
                     Assert.Equal("45 l", form.txtTagValue.Text)
                 End Sub)
    End Sub

End Class
