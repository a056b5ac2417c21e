''' <summary>
''' Records a new exercise name into a selection file chosen by category and muscle group. WriteNew
''' stores the name, and the user then picks one muscle-group button and one category button. Each
''' click handler paints the chosen button green and keeps its identifier in a form field. Confirm
''' appends the name to the file built from those two fields and sets DialogResult to OK, while
''' cancel clears the choices and sets Cancel. Clear runs on load and after either outcome, so each
''' showing starts with nothing selected.
''' </summary>
Public Class NewOefening
    ''' <summary>
    ''' Holds the muscle-group suffix of the clicked button, e.g. "22" for Spiergroep22; empty means
    ''' nothing is chosen yet.
    ''' </summary>
    Dim Spiergroep As String = ""
    ''' <summary>
    ''' Holds the full name of the chosen category button; empty means nothing is chosen yet.
    ''' </summary>
    Dim Filter As String = ""
    Dim NaamNew As String = ""

    Private Sub NewOefening_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Clear()
    End Sub

    Public Sub WriteNew(Naam As String)
        ' The name is only stored here and is read when confirm writes the file line; Clear does
        ' not reset it.
        NaamNew = Naam
    End Sub

    Private Sub SpiergroepSet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Spiergroep22.Click, Spiergroep12.Click, Spiergroep11.Click, Spiergroep9.Click, Spiergroep8.Click, Spiergroep7.Click, Spiergroep5.Click, Spiergroep4.Click, Spiergroep3.Click, Spiergroep2.Click, Spiergroep1.Click
        ' Returns the numbered buttons 1 to 12 (skipping 6 and 10) and Spiergroep22 to white so
        ' only the clicked button stays highlighted.
        For i As Int32 = 1 To 12
            If Not i = 10 And Not i = 6 Then
                Dim MyInput As Button = CType(Controls.Find("Spiergroep" & i.ToString(), True).FirstOrDefault, Button)
                MyInput.BackColor = Color.White
                MyInput.ForeColor = Color.Black
            End If
        Next
        Dim MyInputCore As Button = CType(Me.Controls.Find("Spiergroep22", True).FirstOrDefault, Button)
        MyInputCore.BackColor = Color.White
        MyInputCore.ForeColor = Color.Black

        If TypeOf (sender) Is Button Then
            Dim x As Button = CType(sender, Button)
            x.BackColor = Color.Green
            x.ForeColor = Color.White
            ' Strips the prefix, so Spiergroep12 stores "12", which later forms the end of the
            ' file name.
            Spiergroep = x.Name.Replace("Spiergroep", "")
        End If
    End Sub

    Private Sub CatogorySet(sender As System.Object, e As System.EventArgs) Handles Overige.Click, Lichaamsgewicht.Click, Barbells.Click, Dumbells.Click, CableStation.Click, Toestellen.Click
        Toestellen.BackColor = Color.White
        Toestellen.ForeColor = Color.Black
        Overige.BackColor = Color.White
        Overige.ForeColor = Color.Black
        Lichaamsgewicht.BackColor = Color.White
        Lichaamsgewicht.ForeColor = Color.Black
        Dumbells.BackColor = Color.White
        Dumbells.ForeColor = Color.Black
        CableStation.BackColor = Color.White
        CableStation.ForeColor = Color.Black
        Barbells.BackColor = Color.White
        Barbells.ForeColor = Color.Black

        If TypeOf (sender) Is Button Then
            Dim x As Button = CType(sender, Button)
            x.BackColor = Color.Green
            x.ForeColor = Color.White
            ' Unlike the muscle group, the whole button name is kept, e.g. "Barbells".
            Filter = x.Name
        End If
    End Sub

    Private Sub btBevestig_Click(sender As Object, e As EventArgs) Handles btBevestig.Click
        ' Both a muscle group and a category must be picked before anything is written.
        If Spiergroep.Length > 0 And Filter.Length > 0 Then
            Dim ofile As IO.StreamWriter
            ' Opens in append mode, with the file named from the category, then the muscle group:
            ' Barbells and 12 give SelectieBarbells12.txt under DataBaseCopy in the user app-data
            ' path.
            ofile = My.Computer.FileSystem.OpenTextFileWriter(Application.UserAppDataPath & "/DataBaseCopy/Selectie" & Filter & Spiergroep & ".txt", True)
            ' Each entry is one line: the name, a tab, then 1.
            ofile.Write(NaamNew & vbTab & "1" & vbNewLine)
            ofile.Close()

            ' Resets before closing so a reused form shows no stale selection.
            Clear()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Selecteer spiergroep en catogorie")
        End If
    End Sub

    ''' <summary>
    ''' Shared reset used on load, after confirm and on cancel: it returns every muscle-group and
    ''' category button to black on white and empties both selection fields.
    ''' </summary>
    Private Sub Clear()
        For i As Int32 = 1 To 12
            If Not i = 10 And Not i = 6 Then
                Dim MyInput As Button = CType(Controls.Find("Spiergroep" & i.ToString(), True).FirstOrDefault, Button)
                MyInput.BackColor = Color.White
                MyInput.ForeColor = Color.Black
            End If
        Next
        Dim MyInputCore As Button = CType(Me.Controls.Find("Spiergroep22", True).FirstOrDefault, Button)
        MyInputCore.BackColor = Color.White
        MyInputCore.ForeColor = Color.Black

        Toestellen.BackColor = Color.White
        Toestellen.ForeColor = Color.Black
        Overige.BackColor = Color.White
        Overige.ForeColor = Color.Black
        Lichaamsgewicht.BackColor = Color.White
        Lichaamsgewicht.ForeColor = Color.Black
        Dumbells.BackColor = Color.White
        Dumbells.ForeColor = Color.Black
        CableStation.BackColor = Color.White
        CableStation.ForeColor = Color.Black
        Barbells.BackColor = Color.White
        Barbells.ForeColor = Color.Black

        Spiergroep = ""
        Filter = ""
    End Sub

    Private Sub btCancel_Click(sender As Object, e As EventArgs) Handles btCancel.Click
        Clear()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
