''' <summary>
''' Runs the program's forms under NUnit: answers the message boxes they open, calls their
''' private handlers, and keeps the program folder's files.
''' </summary>
Public Module Ui
    Public ReadOnly Folder As String = ClassicVehicleLogGUI.My.Application.Info.DirectoryPath
    ''' <summary>The texts of the message boxes shown since the test began.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next Yes/No boxes; a box with none left is answered OK. A file
    ''' dialog is cancelled.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents Watch As Timer

    ''' <summary>
    ''' A timer of the test's own thread ticks inside each message box's modal loop.
    ''' </summary>
    Public Sub BeginTest()
        Messages.Clear()
        Answers.Clear()
        Watch = New Timer With {.Interval = 20}
        Watch.Start()
    End Sub

    Public Sub EndTest()
        Watch.Dispose()
        For Each form As PropertyInfo In GetType(ClassicVehicleLogGUI.My.MyProject.MyForms).GetProperties()
            form.SetValue(ClassicVehicleLogGUI.My.Forms, Nothing)
        Next
        For Each name As String In IO.Directory.GetFiles(Folder, "*.xml").Concat({IO.Path.Combine(Folder, "setup.xxml")})
            IO.File.Delete(name)
        Next
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
            Messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
            box.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
        Next
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "DialogForm").ToList()
            dialog.DialogResult = DialogResult.Cancel
        Next
    End Sub

    ''' <summary>
    ''' Calls a form's private handler as its event would.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal args As EventArgs = Nothing)
        Try
            target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, {target, If(args, EventArgs.Empty)})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' Shows a form and lets its Shown event run.
    ''' </summary>
    Public Function Open(Of T As Form)(ByVal form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Sub WriteFile(ByVal name As String, ByVal text As String)
        IO.File.WriteAllText(IO.Path.Combine(Folder, name), text)
    End Sub

    Public Function ReadFile(ByVal name As String) As String
        Return IO.File.ReadAllText(IO.Path.Combine(Folder, name))
    End Function

    ''' <summary>
    ''' Writes a JPEG picture of the given size.
    ''' </summary>
    Public Sub WritePicture(ByVal path As String, ByVal width As Integer, ByVal height As Integer)
        Using picture As New Drawing.Bitmap(width, height)
            picture.Save(path, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
    End Sub

    Public Function Exists(ByVal name As String) As Boolean
        Return IO.File.Exists(IO.Path.Combine(Folder, name))
    End Function

    ''' <summary>
    ''' Runs an action with the stand-ins in stubs/ writing what they are given to a file, and
    ''' returns its lines.
    ''' </summary>
    Public Function StandInCalls(ByVal action As Action) As String()
        Dim log As String = IO.Path.Combine(Folder, "standins.log")
        IO.File.Delete(log)
        Environment.SetEnvironmentVariable("STUB_LOG", log)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("STUB_LOG", Nothing)
        End Try
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While Not IO.File.Exists(log) AndAlso waited.ElapsedMilliseconds < 10000
            Threading.Thread.Sleep(50)
        End While
        Threading.Thread.Sleep(200)
        Return If(IO.File.Exists(log), IO.File.ReadAllLines(log), {})
    End Function

    ''' <summary>
    ''' Starts the program with setup.xxml as the setup window writes it, with the trial key.
    ''' </summary>
    Public Function StartMain(Optional ByVal language As String = "English", Optional ByVal welcome As String = "") As MainForm
        WriteFile("setup.xxml", "<ROOT><EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><LANGUAGE>" & language &
                  "</LANGUAGE><LICENSENAME>Test Owner</LICENSENAME><LICENSEKEY>DEMO</LICENSEKEY><WELCOME>" & welcome & "</WELCOME></EVENT></ROOT>")
        Return Open(ClassicVehicleLogGUI.My.Forms.MainForm)
    End Function

    ''' <summary>
    ''' Starts the program with a setup and one vehicle, MGA, and opens that vehicle as a
    ''' double-click in the main window's list does.
    ''' </summary>
    Public Function OpenVehicle(ByVal events As String, Optional ByVal language As String = "English") As stamform
        WriteFile("MGA.xml", "<ROOT>" & events & "</ROOT>")
        Dim main As MainForm = StartMain(language)
        main.File1.SelectedItem = "MGA.xml"
        Raise(main, "File1_Click")
        Raise(main, "File1_DoubleClick")
        Application.DoEvents()
        Return ClassicVehicleLogGUI.My.Forms.stamform
    End Function

    ''' <summary>
    ''' A click on a row of one of the vehicle screen's event grids.
    ''' </summary>
    Public Sub ClickRow(ByVal vehicle As stamform, ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        Raise(vehicle, grid.Name & "_CellClick", New DataGridViewCellEventArgs(0, row))
    End Sub

    ''' <summary>
    ''' Picks an item of the grid menu that opens the event screen, and lets it be shown.
    ''' </summary>
    Public Function OpenEvent(ByVal vehicle As stamform, ByVal menuHandler As String) As EventForm
        Raise(vehicle, menuHandler)
        Application.DoEvents()
        Return ClassicVehicleLogGUI.My.Forms.EventForm
    End Function

    ''' <summary>
    ''' An event as EventForm writes it.
    ''' </summary>
    Public Function EventXml(ByVal type As String, ByVal day As String, ByVal mileage As String, ByVal text As String, ByVal price As String, Optional ByVal more As String = "<QUANTITY></QUANTITY><MILAGE_START></MILAGE_START>") As String
        Return "<EVENT EVENTID=""" & type & """><EVENTTYPE STAMP=""" & type & "-" & day & " " & mileage & """ /><MILAGE>" & mileage & "</MILAGE><DATE>" & day &
            "</DATE><TEXT>" & text & "</TEXT><PRICE>" & price & "</PRICE>" & more & "</EVENT>"
    End Function

    Public Const Stam As String = "<EVENT EVENTID=""STAM""><EVENTTYPE STAMP=""STAM"" /><MARK_MODEL>MG A</MARK_MODEL><KM_OR_MILES>K</KM_OR_MILES></EVENT>"
End Module

''' <summary>
''' Each test begins with no message boxes answered and ends with the program's forms closed
''' and its files gone.
''' </summary>
Public MustInherit Class UiTest
    <SetUp>
    Public Sub BeginEach()
        BeginTest()
    End Sub

    <TearDown>
    Public Sub EndEach()
        EndTest()
    End Sub
End Class
