<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BZFTrainer
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BZFTrainer))
        Me.Loeschen = New System.Windows.Forms.Button
        Me.Protcheck = New System.Windows.Forms.CheckBox
        Me.Speichern = New System.Windows.Forms.Button
        Me.Protokoll = New System.Windows.Forms.RichTextBox
        Me.Senden = New System.Windows.Forms.Panel
        Me.Abbrechen = New System.Windows.Forms.Button
        Me.Wiederholen = New System.Windows.Forms.Button
        Me.Weiter = New System.Windows.Forms.Button
        Me.TextAntwort = New System.Windows.Forms.CheckBox
        Me.TextBoden = New System.Windows.Forms.CheckBox
        Me.SprachBoden = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SprachCombo = New System.Windows.Forms.ComboBox
        Me.ZahlenFU = New System.Windows.Forms.Button
        Me.LandungFU = New System.Windows.Forms.Button
        Me.KopierenFU = New System.Windows.Forms.Button
        Me.StartFU = New System.Windows.Forms.Button
        Me.Kennzeichen = New System.Windows.Forms.TextBox
        Me.BzfDataXMLSet = New BZFTrainer2010.BZFDataXMLSet
        Me.Senden.SuspendLayout()
        CType(Me.BzfDataXMLSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Loeschen
        '
        Me.Loeschen.Image = CType(resources.GetObject("Loeschen.Image"), System.Drawing.Image)
        Me.Loeschen.Location = New System.Drawing.Point(740, 4)
        Me.Loeschen.Name = "Loeschen"
        Me.Loeschen.Size = New System.Drawing.Size(24, 24)
        Me.Loeschen.TabIndex = 22
        '
        'Protcheck
        '
        Me.Protcheck.Location = New System.Drawing.Point(476, 4)
        Me.Protcheck.Name = "Protcheck"
        Me.Protcheck.Size = New System.Drawing.Size(136, 24)
        Me.Protcheck.TabIndex = 21
        Me.Protcheck.Tag = "Protcheck"
        Me.Protcheck.Text = "Protokoll ausblenden"
        '
        'Speichern
        '
        Me.Speichern.Image = CType(resources.GetObject("Speichern.Image"), System.Drawing.Image)
        Me.Speichern.Location = New System.Drawing.Point(436, 4)
        Me.Speichern.Name = "Speichern"
        Me.Speichern.Size = New System.Drawing.Size(24, 24)
        Me.Speichern.TabIndex = 20
        '
        'Protokoll
        '
        Me.Protokoll.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Protokoll.Location = New System.Drawing.Point(428, 36)
        Me.Protokoll.Name = "Protokoll"
        Me.Protokoll.Size = New System.Drawing.Size(344, 312)
        Me.Protokoll.TabIndex = 19
        Me.Protokoll.Text = ""
        '
        'Senden
        '
        Me.Senden.Controls.Add(Me.Abbrechen)
        Me.Senden.Controls.Add(Me.Wiederholen)
        Me.Senden.Controls.Add(Me.Weiter)
        Me.Senden.Controls.Add(Me.TextAntwort)
        Me.Senden.Controls.Add(Me.TextBoden)
        Me.Senden.Controls.Add(Me.SprachBoden)
        Me.Senden.Controls.Add(Me.Label3)
        Me.Senden.Controls.Add(Me.Label2)
        Me.Senden.Controls.Add(Me.Label1)
        Me.Senden.Location = New System.Drawing.Point(132, 12)
        Me.Senden.Name = "Senden"
        Me.Senden.Size = New System.Drawing.Size(280, 336)
        Me.Senden.TabIndex = 18
        Me.Senden.Visible = False
        '
        'Abbrechen
        '
        Me.Abbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbrechen.Location = New System.Drawing.Point(200, 296)
        Me.Abbrechen.Name = "Abbrechen"
        Me.Abbrechen.Size = New System.Drawing.Size(75, 23)
        Me.Abbrechen.TabIndex = 17
        Me.Abbrechen.Text = "Abbrechen"
        '
        'Wiederholen
        '
        Me.Wiederholen.Location = New System.Drawing.Point(112, 296)
        Me.Wiederholen.Name = "Wiederholen"
        Me.Wiederholen.Size = New System.Drawing.Size(80, 23)
        Me.Wiederholen.TabIndex = 16
        Me.Wiederholen.Text = "Wiederholen"
        '
        'Weiter
        '
        Me.Weiter.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Weiter.Location = New System.Drawing.Point(8, 296)
        Me.Weiter.Name = "Weiter"
        Me.Weiter.Size = New System.Drawing.Size(96, 24)
        Me.Weiter.TabIndex = 15
        Me.Weiter.Text = "Weiter..."
        '
        'TextAntwort
        '
        Me.TextAntwort.Location = New System.Drawing.Point(8, 216)
        Me.TextAntwort.Name = "TextAntwort"
        Me.TextAntwort.Size = New System.Drawing.Size(264, 24)
        Me.TextAntwort.TabIndex = 14
        Me.TextAntwort.Text = "Jetzt Funkspruch des Piloten anzeigen"
        '
        'TextBoden
        '
        Me.TextBoden.Location = New System.Drawing.Point(8, 240)
        Me.TextBoden.Name = "TextBoden"
        Me.TextBoden.Size = New System.Drawing.Size(264, 24)
        Me.TextBoden.TabIndex = 13
        Me.TextBoden.Text = "Text der Bodenstation anzeigen"
        '
        'SprachBoden
        '
        Me.SprachBoden.Location = New System.Drawing.Point(8, 264)
        Me.SprachBoden.Name = "SprachBoden"
        Me.SprachBoden.Size = New System.Drawing.Size(264, 24)
        Me.SprachBoden.TabIndex = 12
        Me.SprachBoden.Tag = "True"
        Me.SprachBoden.Text = "Sprachausgabe Bodenstation"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(272, 72)
        Me.Label3.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(272, 96)
        Me.Label2.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 24)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Jetzt Senden...."
        '
        'SprachCombo
        '
        Me.SprachCombo.Items.AddRange(New Object() {"Deutsch", "English"})
        Me.SprachCombo.Location = New System.Drawing.Point(12, 12)
        Me.SprachCombo.Name = "SprachCombo"
        Me.SprachCombo.Size = New System.Drawing.Size(104, 21)
        Me.SprachCombo.TabIndex = 17
        Me.SprachCombo.Tag = "Sprache"
        Me.SprachCombo.Text = "Deutsch"
        '
        'ZahlenFU
        '
        Me.ZahlenFU.Location = New System.Drawing.Point(12, 190)
        Me.ZahlenFU.Name = "ZahlenFU"
        Me.ZahlenFU.Size = New System.Drawing.Size(104, 32)
        Me.ZahlenFU.TabIndex = 16
        Me.ZahlenFU.Text = "Zahlen üben"
        '
        'LandungFU
        '
        Me.LandungFU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.LandungFU.Location = New System.Drawing.Point(12, 110)
        Me.LandungFU.Name = "LandungFU"
        Me.LandungFU.Size = New System.Drawing.Size(104, 34)
        Me.LandungFU.TabIndex = 15
        Me.LandungFU.Text = "Landung Köln/Bonn"
        '
        'KopierenFU
        '
        Me.KopierenFU.Location = New System.Drawing.Point(12, 150)
        Me.KopierenFU.Name = "KopierenFU"
        Me.KopierenFU.Size = New System.Drawing.Size(104, 32)
        Me.KopierenFU.TabIndex = 14
        Me.KopierenFU.Text = "Kopieren üben"
        '
        'StartFU
        '
        Me.StartFU.Location = New System.Drawing.Point(12, 70)
        Me.StartFU.Name = "StartFU"
        Me.StartFU.Size = New System.Drawing.Size(104, 32)
        Me.StartFU.TabIndex = 13
        Me.StartFU.Text = "Start Köln/Bonn"
        '
        'Kennzeichen
        '
        Me.Kennzeichen.Location = New System.Drawing.Point(12, 44)
        Me.Kennzeichen.Name = "Kennzeichen"
        Me.Kennzeichen.Size = New System.Drawing.Size(100, 20)
        Me.Kennzeichen.TabIndex = 12
        Me.Kennzeichen.Tag = "Kennz"
        Me.Kennzeichen.Text = "DEMDV"
        '
        'BzfDataXMLSet
        '
        Me.BzfDataXMLSet.DataSetName = "BZFDataXMLSet"
        Me.BzfDataXMLSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BZFTrainer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 371)
        Me.Controls.Add(Me.Loeschen)
        Me.Controls.Add(Me.Protcheck)
        Me.Controls.Add(Me.Speichern)
        Me.Controls.Add(Me.Protokoll)
        Me.Controls.Add(Me.Senden)
        Me.Controls.Add(Me.SprachCombo)
        Me.Controls.Add(Me.ZahlenFU)
        Me.Controls.Add(Me.LandungFU)
        Me.Controls.Add(Me.KopierenFU)
        Me.Controls.Add(Me.StartFU)
        Me.Controls.Add(Me.Kennzeichen)
        Me.Name = "BZFTrainer"
        Me.Text = "BZFTrainer"
        Me.Senden.ResumeLayout(False)
        CType(Me.BzfDataXMLSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Loeschen As System.Windows.Forms.Button
    Friend WithEvents Protcheck As System.Windows.Forms.CheckBox
    Friend WithEvents Speichern As System.Windows.Forms.Button
    Friend WithEvents Protokoll As System.Windows.Forms.RichTextBox
    Friend WithEvents Senden As System.Windows.Forms.Panel
    Friend WithEvents Abbrechen As System.Windows.Forms.Button
    Friend WithEvents Wiederholen As System.Windows.Forms.Button
    Friend WithEvents Weiter As System.Windows.Forms.Button
    Friend WithEvents TextAntwort As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoden As System.Windows.Forms.CheckBox
    Friend WithEvents SprachBoden As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SprachCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ZahlenFU As System.Windows.Forms.Button
    Friend WithEvents LandungFU As System.Windows.Forms.Button
    Friend WithEvents KopierenFU As System.Windows.Forms.Button
    Friend WithEvents StartFU As System.Windows.Forms.Button
    Friend WithEvents Kennzeichen As System.Windows.Forms.TextBox
    Friend WithEvents BodenstelleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BzfDataXMLSet As BZFTrainer2010.BZFDataXMLSet
End Class
