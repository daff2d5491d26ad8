Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public NotInheritable Class DataGridManager

    Public Shared Sub AutoSize(ByVal dg As DataGrid)

        Dim mycolumnstyle As DataGridColumnStyle
        Dim currentcolumn As GridColumnStylesCollection = dg.TableStyles(0).GridColumnStyles
        Dim g As Graphics = dg.CreateGraphics()
        Dim msize As SizeF
        Dim widestrunningwidth As Single = 0
        Dim currentcolumnwidth As Integer
        Dim widestcellinthiscolumn As Integer = 0

        Try
            dg.BeginInit()

            ' standard margin from edge of gridcolumn 
            ' to left edge of string
            msize = g.MeasureString(New String("M"c, 1), dg.Font)
            widestrunningwidth = msize.Width

            ' measure header and find widest cell in this column
            Dim countercolumns As Integer
            Dim counterrows As Integer
            For countercolumns = 0 To currentcolumn.Count - 1
                mycolumnstyle = currentcolumn(countercolumns)

                ' see how wide the header is
                msize = g.MeasureString(mycolumnstyle.HeaderText, dg.Font)
                widestcellinthiscolumn = CType((msize.Width + widestrunningwidth), Integer)

                ' compare header width to each cell in column
                For counterrows = 0 To dg.VisibleRowCount - 2
                    If dg.Item(counterrows, countercolumns) IsNot Nothing Then
                        msize = g.MeasureString(dg.Item(counterrows, countercolumns).ToString(), dg.Font)
                        mycolumnstyle.Width = _
                            Math.Max(CType((msize.Width + widestrunningwidth), Integer), _
                                widestcellinthiscolumn)
                        widestcellinthiscolumn = Math.Max(widestcellinthiscolumn, _
                                                 mycolumnstyle.Width)
                    End If
                Next
            Next
            ' stretch the last column
            Dim totalColumns As Integer
            ' width of clientarea on grid
            Dim DgClientWidth As Integer
            ' width of all columns before last column
            Dim previouscolumnwidth As Integer
            ' used to count columns while determining width of all 
            Dim j As Integer
            totalColumns = dg.TableStyles(0).GridColumnStyles.Count

            ' determine width of all columns before last
            DgClientWidth = dg.ClientSize.Width - 4

            previouscolumnwidth = dg.TableStyles(0).RowHeaderWidth
            Do While j < totalColumns - 1
                previouscolumnwidth = previouscolumnwidth + _
                    dg.TableStyles(0).GridColumnStyles(j).Width
                j += 1
            Loop

            ' if the width of all columns before last is less than the 
            ' width of grid client area, we need to expand last column 
            ' to fit rest of datagrid space
            If previouscolumnwidth < DgClientWidth Then
                dg.TableStyles(0).GridColumnStyles(totalColumns - 1).Width = _
                    DgClientWidth - previouscolumnwidth
            End If

            ' estrae larghezza colonne
            Dim ccol As Integer
            For ccol = 0 To currentcolumn.Count - 1
                mycolumnstyle = currentcolumn(ccol)
                currentcolumnwidth = mycolumnstyle.Width
                msize = g.MeasureString(dg.Item(dg.VisibleRowCount - 1, ccol).ToString(), dg.Font)
                'confronta se la colonna è piu lunga di quella del datagrid
                mycolumnstyle.Width = Math.Max(CType((msize.Width + widestrunningwidth), Integer), currentcolumnwidth)
            Next

        Catch ex As IndexOutOfRangeException
            ' nothing needed in here

        Catch e As Exception
            ' ignore exceptions, this code is optional on the grid could 
            ' try to error on data we haven't bound yet, so need an empty 
            ' try-catch to ignore any problems

        Finally
            dg.EndInit()
            g.Dispose()    ' get rid of our Graphics context

        End Try
    End Sub

    Public Shared Function LayoutAzzurro(ByRef dg As DataGrid) As DataGridTableStyle

        Dim dgStyle As New DataGridTableStyle()

        With dg
            .FlatMode = True
            .CaptionVisible = False
            .BackgroundColor = Color.GhostWhite
            .AllowNavigation = False
        End With


        With dgStyle
            .AlternatingBackColor = Color.Lavender
            .BackColor = Color.WhiteSmoke
            .ForeColor = Color.MidnightBlue
            .GridLineColor = Color.Gainsboro
            .GridLineStyle = DataGridLineStyle.Solid
            .HeaderBackColor = Color.RoyalBlue
            .HeaderFont = New Font("Microsoft Sans Serif", 8)
            .HeaderForeColor = Color.WhiteSmoke
            .LinkColor = Color.Teal
            .SelectionBackColor = Color.CadetBlue
            .SelectionForeColor = Color.WhiteSmoke
        End With

        Return dgStyle

    End Function

End Class
