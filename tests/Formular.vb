' The tests share one UI and Application.OpenForms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reaches the form's controls by name and runs an exercise from its button through "Weiter..."
''' to its end, as a user does.
''' </summary>
Public Module Formular
    Public Function Teil(ByVal f As BZFTrainer, ByVal name As String) As Control
        Return f.Controls.Find(name, True)(0)
    End Function

    Public Sub Klick(ByVal f As BZFTrainer, ByVal name As String)
        CType(Teil(f, name), Button).PerformClick()
    End Sub

    Public Function Protokoll(ByVal f As BZFTrainer) As String
        Return Teil(f, "Protokoll").Text
    End Function

    Public Function Daten(ByVal f As BZFTrainer) As DataSet
        Return f.GetType().GetProperty("BzfDataXMLSet", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>Clicks an exercise's button and answers its two InputBoxes: the given answer, then speed 0.</summary>
    Public Sub Starte(ByVal f As BZFTrainer, ByVal knopf As String, ByVal eingabe As String)
        Using New Dialoge(eingabe, "0")
            Klick(f, knopf)
        End Using
    End Sub

    ''' <summary>Starts the exercise, then clicks Weiter until the panel hides.</summary>
    Public Sub Durchlauf(ByVal f As BZFTrainer, ByVal knopf As String, ByVal punkt As String)
        Starte(f, knopf, punkt)
        For schritt As Integer = 1 To 300
            If Not Teil(f, "Senden").Visible Then Return
            Klick(f, "Weiter")
        Next
        Assert.Fail("the exercise did not end")
    End Sub
End Module
