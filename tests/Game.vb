Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the game's main form as the program does (its default instance), and answers the
''' windows it waits on while a test runs.
''' </summary>
Public Class Game
    Implements IDisposable

    Public ReadOnly Form As cribbage
    Private ReadOnly timers As New List(Of Timer)

    Public Sub New()
        For Each name In {LogFile, "crbgames.crb", "scoring.ini", "options.ini"}
            File.Delete(Path.Combine(Path.GetDirectoryName(GetType(cribbage).Assembly.Location), name))
        Next
        ' Started from another folder: the game moves to its own.
        Environment.CurrentDirectory = Path.GetTempPath()
        JalviTra.My.MyProject.Forms.cribbage = Nothing
        Form = JalviTra.My.MyProject.Forms.cribbage
        Every(Sub() CloseAll("frmRegMsg"))
        Form.Show()
    End Sub

    ''' <summary>Runs action every 50 ms while the game waits, until the test ends.</summary>
    Public Sub Every(ByVal action As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub() action()
        t.Start()
        timers.Add(t)
    End Sub

    Public Shared Sub CloseAll(ByVal typeName As String)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = typeName Then f.Close()
        Next
    End Sub

    Public Property Field(ByVal name As String) As Object
        Get
            Return GetType(cribbage).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
        End Get
        Set(ByVal value As Object)
            GetType(cribbage).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Form, value)
        End Set
    End Property

    ''' <summary>A click on a control whose handler is private, as the mouse gives it.</summary>
    Public Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Cuts at position 20, then deals the given line (13 codes each followed by a space)
    ''' through the Duplicate reader, or a random deal when line is Nothing.</summary>
    Public Sub Deal(Optional ByVal line As String = Nothing, Optional ByVal computerDeals As Boolean = False)
        Click(Form.picDeck)
        Form.txtInput.Text = "20"
        Form.btnOK.PerformClick()
        ComputerDealer = computerDeals
        ComputerPlaysFirst = Not computerDeals
        If line IsNot Nothing Then
            Form.mnuDuplicate.Checked = True
            sr_dupl = New StreamReader(New MemoryStream(Text.Encoding.ASCII.GetBytes(line)))
        End If
        Form.btnOK.PerformClick()
    End Sub

    Public Shared Function Log() As String
        Return File.ReadAllText(LogFile)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t In timers
            t.Dispose()
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        JalviTra.My.MyProject.Forms.cribbage = Nothing
    End Sub
End Class
