Imports System.Reflection
Imports App.Reporting

Public Class CareSymbolTests
    <Fact>
    Public Sub AddPutsSymbolsOnTheStripAndResetClearsIt()
        NewDataFolder()
        Using dlg As New frmCareSymbol
            dlg.Show()
            ' The strip image is a private field, so it is read through reflection after each step
            ' instead of from the screen.
            Dim strip As FieldInfo = GetType(frmCareSymbol).GetField("mergedImage", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' Dry Cleaning > Dry Clean Any Solvent, then Bleaching > Do Not Bleach, each added at the small size.
            For Each node As TreeNode In {dlg.CSTree.Nodes(4).Nodes(0), dlg.CSTree.Nodes(1).Nodes(2)}
                dlg.CSTree.SelectedNode = node
                dlg.Button3.PerformClick()
            Next
            ' The strip is exactly as wide as the two small images put together, so each Add puts
            ' one symbol beside the last at its own width, with no gap and no scaling.
            Assert.Equal(LocalizedResources.S_DC_A.Width + LocalizedResources.S_B_DONT.Width, CType(strip.GetValue(dlg), Drawing.Image).Width)
            ' Once the strip holds a symbol, the large size can no longer be chosen, so one strip
            ' never mixes sizes.
            Assert.False(dlg.RadioButtonLg.Enabled)
            ' Reset empties the strip back to Nothing and frees the size choice again.
            dlg.Button4.PerformClick()
            Assert.Null(strip.GetValue(dlg))
            Assert.True(dlg.RadioButtonLg.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TypedHeightKeepsThePictureProportions()
        Dim png As String = Path.Combine(NewDataFolder(), "picture.png")
        Using bmp As New Drawing.Bitmap(600, 400)
            bmp.Save(png, Drawing.Imaging.ImageFormat.Png)
        End Using
        Using dlg As New frmPicturePanel
            ' The chosen file, as the (modal) file dialog of Get Image leaves it.
            GetType(frmPicturePanel).GetField("PicFileName", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(dlg, png)
            dlg.Show()
            dlg.RadioButtonSpecified.Checked = True
            dlg.CheckBoxProportional.Checked = False
            ' Unchecking and then checking again makes the checked-changed handler run even if the
            ' box was already checked when the form opened.
            dlg.CheckBoxProportional.Checked = True
            dlg.ImageNewHeight.Text = "2"
            ' The Leave handler is invoked directly, as the test never moves focus; it works out
            ' the width from the height typed.
            GetType(frmPicturePanel).GetMethod("ImageNewHeight_Leave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dlg, {dlg.ImageNewHeight, EventArgs.Empty})
            ' The picture is 600 by 400, so a height of 2 gives a width of 2 × 600 / 400 = 3.
            Assert.Equal("3", dlg.ImageNewWidth.Text)
            ' Enter in an empty box leaves the other box as it is.
            For Each box As TextBoxBase In {dlg.ImageNewHeight, dlg.ImageNewWidth}
                box.Text = ""
                ' The handler name is built from the box name, so both boxes must keep the
                ' Name_KeyDown pattern for this call to find them.
                GetType(frmPicturePanel).GetMethod(box.Name & "_KeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(dlg, {box, New KeyEventArgs(Keys.Enter)})
            Next
            ' After the width box is emptied and Enter is pressed in it, the empty height box is
            ' not filled in from it.
            Assert.Equal("", dlg.ImageNewHeight.Text)
        End Using
    End Sub
End Class
