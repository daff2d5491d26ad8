Imports PrilavelUtil2

Public Class DataGridManagerTests
    <Fact>
    Public Sub LayoutAndAutoSize_FitTheColumnsToTheirRows()
        Dim table As New DataTable("CLIENTI")
        table.Columns.Add("COD")
        table.Columns.Add("RAGSOC")
        table.Rows.Add("1", "Una ragione sociale molto lunga davvero S.p.A.")
        table.Rows.Add("2", "Breve")
        ' The grid sits in a shown, 900-wide form, so it has a real client width for the last
        ' column to fill.
        Using form As New Form With {.Width = 900}, dg As New DataGrid With {.Dock = DockStyle.Fill}
            form.Controls.Add(dg)
            Dim style = DataGridManager.LayoutAzzurro(dg)
            Assert.False(dg.CaptionVisible)
            Assert.Equal(Color.RoyalBlue, style.HeaderBackColor)
            ' The MappingName must match the table name CLIENTI, or the grid does not use this
            ' style.
            style.MappingName = "CLIENTI"
            ' Both widths start at 5, so any growth made by AutoSize can be seen.
            style.GridColumnStyles.Add(New DataGridTextBoxColumn With {.MappingName = "COD", .HeaderText = "COD", .Width = 5})
            style.GridColumnStyles.Add(New DataGridTextBoxColumn With {.MappingName = "RAGSOC", .HeaderText = "RAGSOC", .Width = 5})
            dg.TableStyles.Add(style)
            dg.DataSource = table
            form.Show()
            DataGridManager.AutoSize(dg)
            ' Widths are read back from the style in column order: index 0 is COD and index 1 is
            ' RAGSOC.
            Dim widths = style.GridColumnStyles.Cast(Of DataGridColumnStyle).Select(Function(c) c.Width).ToList
            Assert.True(widths(0) > 5)
            ' the last column is stretched to the grid's free width
            Assert.True(widths(1) >= dg.ClientSize.Width - 4 - style.RowHeaderWidth - widths(0))
        End Using
    End Sub
End Class
