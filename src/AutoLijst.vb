''' <summary>
''' Replaces lbAutoLijst's items with the given strings, then shows the form.
''' </summary>
Public Class AutoLijst
    Public Sub GetAutoLijst(lijst As List(Of String))
        lbAutoLijst.Items.Clear()
        lbAutoLijst.Items.AddRange(lijst.ToArray())
        Me.Show()
    End Sub
End Class
