''' <summary>
''' Checks that a new form starts with lang 1, the 開始 button caption, narabe 2 with RadioButton5
''' checked, and a nonzero hMidiOut.
''' </summary>
Public Class StartTests
    <Fact>
    Sub FormLoadsWithJapaneseTextsAutomaticArrangementAndTheMidiPortOpen()
        Using f = NewForm()
            Assert.Equal(1, Field(f, "lang"))
            Assert.Equal("開始", f.btnSTART.Text)
            Assert.Equal(2, Field(f, "narabe"))
            Assert.True(f.RadioButton5.Checked)
            Assert.NotEqual(0, Field(f, "hMidiOut"))
        End Using
    End Sub
End Class
