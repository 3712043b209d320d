Imports System.Reflection
Imports EasyCDBase.My

''' <summary>
''' Starts the program's forms as the program joins them, and answers the modal dialogs that open
''' meanwhile: a message box with the button text given, any other dialog through respond.
''' </summary>
Friend Module Program
    Private ReadOnly messageBox As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm")

    Public ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property

    ''' <summary>A new name in the temporary folder, ending in suffix.</summary>
    Public Function TempPath(ByVal suffix As String) As String
        Return Path.Combine(Path.GetTempPath(), "ecdb-" & Guid.NewGuid().ToString("N") & suffix)
    End Function

    ''' <summary>A new catalogue file written from the embedded empty database.</summary>
    Public Function NewCatalogue() As String
        Dim file As String = TempPath(".db")
        IO.File.WriteAllBytes(file, Global.EasyCDBase.My.Resources.cdbase)
        Return file
    End Function

    ''' <summary>
    ''' Opens main on the catalogue, with the licence accepted through the licence dialog's own
    ''' button, and answers the questions its start asks.
    ''' </summary>
    Public Function StartMain(ByVal catalogue As String, ParamArray answers() As String) As main
        MySettings.Default.database = catalogue
        Answering(Sub() Forms.main.Show(), Nothing, answers)
        Return Forms.main
    End Function

    ''' <summary>
    ''' Runs action. Each message box opening meanwhile is answered with the next of answers (its
    ''' button text; "OK" once none is left), the licence dialog is accepted, and each other modal
    ''' dialog is handed to respond. Returns what the message boxes said.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal respond As Action(Of Form), ParamArray answers() As String) As List(Of String)
        Dim messages As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    handled.RemoveWhere(Function(f) Not f.Visible)
                    For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Not dialog.Modal OrElse Not dialog.Visible OrElse Not handled.Add(dialog) Then Continue For
                        ' Posted, so that a dialog that the answer opens gets its turn too.
                        If dialog.GetType() Is messageBox Then
                            messages.Add(CStr(Field(dialog, "msgbox_text")))
                            Dim answer As String = If(messages.Count <= answers.Length, answers(messages.Count - 1), "OK")
                            dialog.BeginInvoke(New Action(AddressOf CType(Field(dialog, "buttons"), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = answer).PerformClick))
                        ElseIf TypeOf dialog Is lizenz Then
                            dialog.BeginInvoke(New Action(AddressOf CType(dialog, lizenz).OK_Button.PerformClick))
                        Else
                            dialog.BeginInvoke(New Action(Sub()
                                                              Try
                                                                  respond(dialog)
                                                              Catch ex As Exception
                                                                  failure = ex
                                                                  dialog.Close()
                                                              End Try
                                                          End Sub))
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        If failure IsNot Nothing Then Throw New Exception("A dialog's answer failed", failure)
        Return messages
    End Function

    Private Function Field(ByVal dialog As Form, ByVal name As String) As Object
        Return messageBox.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
    End Function

    ''' <summary>
    ''' Stores a CD through DataBase.cdnew and returns its id; each track is "title|artist|m:ss".
    ''' </summary>
    Public Function Store(ByVal diskid As String, ByVal artist As String, ByVal album As String, ParamArray tracks() As String) As Integer
        Dim cd As New DataBase.cdinfo
        cd.info = New String() {diskid, artist, album, CStr(tracks.Length), "10:05", "rock", "Rock", "2001", "CD", "neu"}
        ReDim cd.titel(tracks.Length - 1, 3)
        For i As Integer = 0 To tracks.Length - 1
            Dim part() As String = tracks(i).Split("|"c)
            cd.titel(i, 0) = CStr(i + 1)
            cd.titel(i, 1) = part(0)
            cd.titel(i, 2) = part(1)
            cd.titel(i, 3) = part(2)
        Next
        Dim result As Integer
        Assert.Empty(Answering(Sub() result = Forms.main.db.cdnew(cd), Nothing))
        Assert.Equal(0, result)
        Return CInt(Query("SELECT max(id) FROM cd").Rows(0)(0))
    End Function

    ''' <summary>What the catalogue of the settings holds, read apart from the program's tables.</summary>
    Public Function Query(ByVal sql As String) As DataTable
        Dim reader As New DataBase()
        reader.setdatabase(MySettings.Default.database)
        reader.sql(sql)
        Return reader.dt_sql
    End Function

    ''' <summary>Lets the forms handle what is queued until done says so, 10 s at most.</summary>
    Public Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse watch.ElapsedMilliseconds > 10000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module
