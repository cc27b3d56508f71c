Public Class StartTests

    <Fact>
    Public Sub StartFindsTheBoardAndReadsTheRegisters()
        Dim f As Form48 = UI.Main
        UI.Run(Sub()
                   Assert.Equal(0L, f.status)
                   Assert.Contains("OBDEREN694x found", f.ToolStripStatusText.Text)
                   Assert.Equal("DRARETRA-1", f.PartBox.Text)
                   Assert.Equal("2", f.RTextBox.Text)
               End Sub)
        Assert.Contains("A DC590 and OBDEREN694x were found!", UI.Messages)
    End Sub

End Class
