Imports System.Threading

''' <summary>
''' Runs test bodies on one shared STA thread: the program's default form instances (My.Forms)
''' belong to the thread that made them, so every test must reach them from the same thread.
''' </summary>
Public Module UI
    Private ReadOnly fronta As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private vlakno As Thread

    Public Sub Run(ByVal telo As Action)
        SyncLock fronta
            If vlakno Is Nothing Then
                vlakno = New Thread(Sub()
                                        For Each a As Action In fronta.GetConsumingEnumerable()
                                            a()
                                        Next
                                    End Sub)
                vlakno.SetApartmentState(ApartmentState.STA)
                vlakno.IsBackground = True
                vlakno.Start()
            End If
        End SyncLock
        Dim chyba As Exception = Nothing
        Using hotovo As New ManualResetEventSlim(False)
            fronta.Add(Sub()
                           Try
                               telo()
                               Application.DoEvents()
                           Catch ex As Exception
                               chyba = ex
                           Finally
                               hotovo.Set()
                           End Try
                       End Sub)
            hotovo.Wait()
        End Using
        If chyba IsNot Nothing Then Throw New Exception(chyba.Message, chyba)
    End Sub


    ''' <summary>
    ''' Answers the message boxes the program shows while the given body runs, as a user would:
    ''' gives each box the given result (after pockej ms, as a user reading it) and returns the texts shown.
    ''' Must be called on the UI thread (inside UI.Run).
    ''' </summary>
    Public Function Odpovidej(ByVal odpoved As DialogResult, ByVal telo As Action, Optional ByVal pockej As Integer = 0) As List(Of String)
        Dim texty As New List(Of String)
        Dim casovac As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler casovac.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         If f.GetType().Name.Contains("MessageBox") Then
                                             texty.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                             Thread.Sleep(pockej)
                                             f.DialogResult = odpoved
                                         End If
                                     Next
                                 End Sub
        casovac.Start()
        Try
            telo()
        Finally
            casovac.Stop()
            casovac.Dispose()
        End Try
        Return texty
    End Function

    ''' <summary>
    ''' Answers the file dialogs (Mono's own form) that the program shows while the given body runs, as
    ''' a user would: types the path into the file name box and presses its Open/Save button.
    ''' </summary>
    Public Sub VyberSoubor(ByVal cesta As String, ByVal telo As Action)
        Dim casovac As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler casovac.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "DialogForm").ToList()
                                         f.Controls.OfType(Of ComboBox).First(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown).Text = cesta
                                         CType(f.AcceptButton, Button).PerformClick()
                                     Next
                                 End Sub
        casovac.Start()
        Try
            telo()
        Finally
            casovac.Dispose()
        End Try
    End Sub

    ''' <summary>The program folder as the program sees it.</summary>
    Public ReadOnly Property Slozka As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property
End Module
