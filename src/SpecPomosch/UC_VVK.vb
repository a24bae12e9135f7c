Namespace SpecPomosch
''' <summary>
''' The water-supply tab of F_Vyborka: per well the diameter names the bottom slab and the rings
''' of series 3.900.1-14, the working-part height gives the ring counts and the load picks the
''' cover slab and the hatch, as F_VKK does for sewer wells.
''' </summary>
Public Class UC_VVK

    Private Sub grdData_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdData.CellEndEdit
        With grdData.Rows(e.RowIndex)
            For i = colPN.Index To colLuk.Index
                .Cells(i).Value = ""
            Next
            ' 1000 gives the marks ПН10, КС10.9, КС10.6; a row without a diameter stays empty.
            Dim d As Integer = Val(.Cells(colDiametr.Index).Value) \ 100
            If d = 0 Then Exit Sub
            .Cells(colPN.Index).Value = "ПН" & d

            ' b(0) counts the .9 rings and b(1) the .6 rings; a zero count leaves its marks empty.
            Dim b() As Integer = KolichestvoKolec(Val(.Cells(colVysota.Index).Value))
            If b(0) <> 0 Then
                .Cells(colKS9.Index).Value = "КС" & d & ".9"
                .Cells(colKS9Kol.Index).Value = b(0)
            End If
            If b(1) <> 0 Then
                .Cells(colKS6.Index).Value = "КС" & d & ".6"
                .Cells(colKS6Kol.Index).Value = b(1)
            End If

            ' As in F_VKK: the light load takes the "-1" slab and any other the "-2" slab; 2500
            ' has only 1ПП25-2. Hatches are marked "-В" for water supply.
            Dim tip As String = "-2"
            If .Cells(colNagruzka.Index).Value = "4,9кПа" And d <> 25 Then tip = "-1"
            If d = 10 Then
                .Cells(colPP.Index).Value = "ПП10" & tip
            Else
                .Cells(colPP.Index).Value = "1ПП" & d & tip
            End If
            Select Case .Cells(colNagruzka.Index).Value
                Case "4,9кПа"
                    .Cells(colLuk.Index).Value = "Люк Л(А15)-В"
                Case "Н-30"
                    .Cells(colLuk.Index).Value = "Люк Т(С250)-В"
                Case "НК-80"
                    .Cells(colLuk.Index).Value = "Люк ТМ(Д400)-В"
            End Select
        End With
    End Sub

    Private Sub grdData_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles grdData.DataError
        e.Cancel = True
    End Sub

End Class
End Namespace
