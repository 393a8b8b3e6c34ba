Public Class FormTests
    <Fact>
    Sub Start_LabelsInFrenchAndPriorityChecked()
        Dim f As Form1 = OpenForm1()
        Try
            Assert.Equal("Convertir", f.CheckBox_Convert.Text)
            Assert.Equal("Fichier", f.FichierToolStripMenuItem.Text)
            Assert.True(f.FrançaisToolStripMenuItem1.Checked)
            Assert.True(f.NormalToolStripMenuItem.Checked)
            Assert.False(f.Button_Mixer.Enabled)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
