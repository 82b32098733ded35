' The window runs on one thread, so the tests take turns.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives a Form1 as a person would: shows it (so Form1_Load runs), types into its boxes, clicks
''' its buttons and labels, and closes every message box that comes up, keeping its text.
''' </summary>
Public MustInherit Class Harness
    Implements IDisposable

    Protected ReadOnly Form As New Form1

    Public Sub New()
        Assert.Empty(Messages(AddressOf Form.Show))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Runs the action; a timer ticking inside each message box's modal loop closes it.
    Private Shared Function Messages(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.OfType(Of Form).Where(Function(f) TypeOf f IsNot Form1).ToList()
                        texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ' Sets each named box to its text, in order: name, text, name, text ...
    Protected Function Fill(ParamArray namesAndTexts As String()) As List(Of String)
        Return Messages(Sub()
                            For i = 0 To namesAndTexts.Length - 1 Step 2
                                Form.Controls(namesAndTexts(i)).Text = namesAndTexts(i + 1)
                            Next
                        End Sub)
    End Function

    ' A button through PerformClick, a label through its protected OnClick, as the Handles wiring sees it.
    Protected Function Click(name As String) As List(Of String)
        Dim control = Form.Controls(name)
        Return Messages(Sub()
                            If TypeOf control Is Button Then
                                CType(control, Button).PerformClick()
                            Else
                                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
                            End If
                        End Sub)
    End Function

    ' Checks each named control's text: name, text, name, text ...
    Protected Sub AssertTexts(ParamArray namesAndTexts As String())
        For i = 0 To namesAndTexts.Length - 1 Step 2
            Dim name = namesAndTexts(i)
            Assert.Equal(name & " = " & namesAndTexts(i + 1), name & " = " & Form.Controls(name).Text)
        Next
    End Sub

    Protected Function Points(chart As String, series As String) As DataPointCollection
        Return CType(Form.Controls(chart), Chart).Series(series).Points
    End Function

    ' Chart1's bars as "label value colour".
    Protected Function Bars() As String()
        Return Points("Chart1", "Series1").Select(Function(p) p.AxisLabel & " " & p.YValues(0) & " " & p.Color.Name).ToArray()
    End Function
End Class
