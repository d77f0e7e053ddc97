Imports System.Windows.Forms
Imports EH_ETH2_Parameter
Imports EH_ETH2_Parameter.My

''' <summary>
''' Runs a test as the program runs a job: on one STA thread of its own (the program's default
''' form instances belong to the thread that makes them), against a stand-in module on a loopback
''' port. Message boxes that the job opens are answered and their texts kept in Shown.
''' </summary>
Friend Class Ui
    Public Shared Shown As New List(Of String)
    Public Shared Answer As DialogResult = DialogResult.OK
    Public Shared Server As EHModule.ModuleServer
    Public Shared FileName As String = ""
    Public Shared OnDialog As Action(Of Form)

    Public Shared Sub Run(ByVal Body As Action, Optional ByVal WithModule As Boolean = True)
        Dim Failure As Exception = Nothing
        Shown.Clear()
        Answer = DialogResult.OK
        FileName = ""
        OnDialog = Nothing
        If WithModule Then
            Server = New EHModule.ModuleServer(0)
            Server.Start()
        End If
        Dim T As New Threading.Thread(
            Sub()
                Dim Tm As New Timer With {.Interval = 50}
                AddHandler Tm.Tick, AddressOf AnswerMessageBox
                Tm.Start()
                Try
                    Open(MyProject.Forms.frmMain)
                    If WithModule Then
                        Public_Renamed.Ser_Ins_F = 1
                        Public_Renamed.Speech_F = 1
                        Public_Renamed.IPADDR = "127.0.0.1"
                        Public_Renamed.IP7 = CStr(Server.Port)
                        Public_Renamed.TimeOutMstD = 3
                    End If
                    Body()
                Catch ex As Exception
                    Failure = ex
                Finally
                    Tm.Stop()
                    For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
                        F.Dispose()
                    Next
                End Try
            End Sub)
        T.SetApartmentState(Threading.ApartmentState.STA)
        T.IsBackground = True
        T.Start()
        ' A job stuck in a dialog fails its test instead of holding up the run.
        If Not T.Join(TimeSpan.FromSeconds(90)) Then Failure = New TimeoutException("The job did not end within 90 s.")
        If WithModule Then Server.Stop()
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ' Mono shows MsgBox as a form of its own (its text is in the field msgbox_text), and a file
    ' dialog as a form whose owner is the FileDialog: it gets FileName typed in and its OK pressed.
    ' Another dialog is handed to OnDialog and closed.
    Private Shared Sub AnswerMessageBox(ByVal sender As Object, ByVal e As EventArgs)
        Const Hidden As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If F.GetType().Name = "MessageBoxForm" AndAlso F.Visible Then
                Shown.Add(CStr(F.GetType().GetField("msgbox_text", Hidden).GetValue(F)))
                F.DialogResult = Answer
            ElseIf F.GetType().Name = "DialogForm" AndAlso F.Visible Then
                Dim Owner As Object = F.GetType().GetField("owner", Hidden).GetValue(F)
                CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(Owner), ComboBox).Text = FileName
                CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(Owner), Button).PerformClick()
            ElseIf F.Modal AndAlso F.Visible AndAlso OnDialog IsNot Nothing Then
                OnDialog(F)
                F.Close()
            End If
        Next
    End Sub

    ''' <summary>Shows a screen as its caller does and lets its Load run.</summary>
    Public Shared Function Open(Of T As Form)(ByVal Screen As T) As T
        Screen.Show()
        Application.DoEvents()
        Return Screen
    End Function

    Public Shared ReadOnly Property Forms As MyProject.MyForms
        Get
            Return MyProject.Forms
        End Get
    End Property
End Class
