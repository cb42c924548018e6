<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens Form1 as the program creates it, in a folder of its own where Create Plugin writes, and
''' answers the modal dialogs that its controls open.
''' </summary>
Public Class Window
    Implements IDisposable

    Public ReadOnly Form As New Form1()
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the action, answers every dialog it opens with the given result, and returns their
    ''' captions in order.
    ''' </summary>
    Public Function Answer(ByVal action As Action, Optional ByVal result As DialogResult = DialogResult.OK) As List(Of String)
        Dim captions As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                       If open.Modal AndAlso answered.Add(open) Then
                                           captions.Add(open.Text)
                                           open.DialogResult = result
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return captions
    End Function

    ''' <summary>Names the ship script and the race, as every plugin needs.</summary>
    Public Sub NameScriptAndRace()
        Form.TextBox10.Text = "FedStarbase"
        Form.TextBox11.Text = "Federation"
    End Sub

    ''' <summary>Fills the nine waypoint fields (position, forward, up) and presses Accept.</summary>
    Public Function Accept(ByVal ParamArray values() As String) As List(Of String)
        Dim fields() As MaskedTextBox = {Form.MaskedTextBox2, Form.MaskedTextBox3, Form.MaskedTextBox4, Form.MaskedTextBox5, Form.MaskedTextBox6, Form.MaskedTextBox7, Form.MaskedTextBox8, Form.MaskedTextBox9, Form.MaskedTextBox10}
        For i = 0 To values.Length - 1
            fields(i).Text = values(i)
        Next
        Return Answer(AddressOf Form.Button3.PerformClick)
    End Function

    ''' <summary>Presses Create Plugin and returns the written file, or Nothing when none was written.</summary>
    Public Function CreatePlugin() As String
        Answer(AddressOf Form.Button2.PerformClick)
        Dim file = IO.Path.Combine(Folder, Form.TextBox10.Text & ".py")
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), Nothing)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
