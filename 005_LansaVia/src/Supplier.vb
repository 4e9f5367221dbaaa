''' <summary>
''' Sets the distributor line and the picture on SupplierPage from gSuperRec.Supplier. Picture1 is
''' hidden first. The code is then compared with eight fixed codes, and the first match sets Label3
''' and exits. If nothing matches, Label3 is left blank.
''' </summary>
Module Supplier
    Sub gosupplier()

        ' Picture1 is hidden up front, so only the first branch can leave it visible.
        SupplierPage.Picture1.Visible = False

        ' For this code, Label3 gets text but is hidden, and Picture1 is shown instead. No other
        ' branch changes Label3.Visible.
        If gSuperRec.Supplier = "P4U001" Then
            SupplierPage.Label3.Text = "Distributed under licence by: Bluefield Partners"
            SupplierPage.Label3.Visible = False
            SupplierPage.Picture1.Visible = True
            Exit Sub
        End If

        ' In a single-line If, everything after Then, including Exit Sub after the colon, runs
        ' only when the test is true. A code that does not match falls through to the next test.
        If gSuperRec.Supplier = "SB0001" Then SupplierPage.Label3.Text = "Distributed under licence by: Redstone Consulting" : Exit Sub
        If gSuperRec.Supplier = "TIG001" Then SupplierPage.Label3.Text = "Distributed under licence by: Harbor Learning Associates" : Exit Sub
        If gSuperRec.Supplier = "CB0001" Then SupplierPage.Label3.Text = "Distributed under licence by: Oakline Services" : Exit Sub
        If gSuperRec.Supplier = "CR0001" Then SupplierPage.Label3.Text = "Distributed under licence by: Silverbay Solutions" : Exit Sub
        If gSuperRec.Supplier = "FRL001" Then SupplierPage.Label3.Text = "Distributed under licence by: Greenway Staffing Ltd" : Exit Sub
        If gSuperRec.Supplier = "CXL001" Then SupplierPage.Label3.Text = "Distributed under licence by: Northpoint" : Exit Sub
        If gSuperRec.Supplier = "TEI001" Then SupplierPage.Label3.Text = "Distributed under licence by: assessments.example" : Exit Sub

        ' This line is reached only when none of the eight codes matched, for example with an
        ' empty Supplier. Blanking the label clears any earlier distributor text.
        SupplierPage.Label3.Text = ""
    End Sub
End Module
