' Loads a project's design data from the random-access file named by Module1.savefile into shared
' tables, derives the original-ground values from them, and saves the results to the same file.
' GENZIBAN reads each table at fixed record numbers and closes the file. It then fills
' ConditionTable(40–43) and OriginalGroundTable, calls SIZIRYOKU and SOKUJI, and turns their
' results into 0/1 flags. GENZIBANVIEW runs after all of these values are set and before the file
' is reopened. The write pass puts each table back at the record numbers it was read from.
Imports System.Drawing.Text
Imports System.Management


Partial Public Class Form9
    Inherits System.Windows.Forms.Form


    Private Sub GENZIBAN()

        ' FreeFile supplies an unused file number, and Random mode lets each FileGet fetch one
        ' record by its number, whatever was read before.
        filenum = FreeFile()
        FileOpen(filenum, Module1.savefile, OpenMode.Random)
        FileGet(filenum, Module1.TITLE, 1)
        FileGet(filenum, Module1.PONP, 2)
        For I = 0 To 60
            J = I + 3
            ' ConditionTable(I) is stored at record I + 3, so slots 0–60 occupy records 3–63.
            FileGet(filenum, Module1.ConditionTable(I), J)
        Next

        FileGet(filenum, Module1.GroundWater, 67)
        FileGet(filenum, Module1.Improvement, 68)

        ' Two-dimensional tables are stored row by row, because J advances once per cell, so
        ' LayerInputTable(I, I1) is record 70 + 7*I + I1; for example, (2, 3) is record 87, and
        ' the 70 cells end at record 139.
        J = 70
        For I = 0 To 9
            For I1 = 0 To 6
                FileGet(filenum, Module1.LayerInputTable(I, I1), J)
                J = J + 1
            Next
        Next

        For I = 0 To 9
            J = I + 141
            FileGet(filenum, Module1.HeightTable(I), J)
        Next

        ' The same row-by-row layout applies here: LayerTable's 11×7 cells fill records 160–236,
        ' so LayerTable(1, 4) is record 171.
        J = 160
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, Module1.LayerTable(I, I1), J)
                J = J + 1
            Next
        Next
        D1 = Module1.LayerTable(0, 4)
        D2 = Module1.LayerTable(1, 4)
        D3 = Module1.LayerTable(4, 4)

        For I = 0 To 10
            J = I + 238
            FileGet(filenum, Module1.LayerBottomTable(I), J)
        Next

        J = 250
        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, Module1.ImprovedLayerTable(I, I1), J)
                J = J + 1
            Next
        Next

        For I = 0 To 9
            J = I + 335
            FileGet(filenum, Module1.ImprovedLayerBottomTable(I), J)
        Next

        For I = 0 To 49
            J = I + 400
            FileGet(filenum, Module1.ImprovedGroundTable(I), J)
        Next

        For I = 0 To 65
            J = I + 450
            FileGet(filenum, Module1.LowerGroundTable(I), J)
        Next

        J = 520
        For I = 0 To 11
            For I1 = 0 To 6
                FileGet(filenum, Module1.LayerInImprovementTable(I, I1), J)
                J = J + 1
            Next
        Next

        For I = 0 To 9
            J = I + 630
            FileGet(filenum, Module1.SoilTypeTable(I), J)
        Next

        J = 640

        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, Module1.SettlementTable(I, I1), J)
                J = J + 1
            Next
        Next

        J = 720

        For I = 0 To 10
            For I1 = 0 To 6
                FileGet(filenum, Module1.ImprovedSettlementTable(I, I1), J)
                J = J + 1
            Next
        Next

        ' All reads end here, and everything below works on the in-memory tables until the file is
        ' reopened for writing.
        FileClose(filenum)

        ConditionTable(40) = ConditionTable(8)
        ' ConditionTable(41) is (8) scaled by 1 + (9) and rounded to three places: with (8) = 10
        ' and (9) = 0.2 it becomes 12.
        ConditionTable(41) = Math.Round(ConditionTable(8) * (1 + ConditionTable(9)), 3)
        ConditionTable(42) = ConditionTable(16)
        ConditionTable(43) = ConditionTable(17)


        ' Slots 0, 5 and 6 copy the derived ConditionTable values so that the formula below reads
        ' them all from one table.
        OriginalGroundTable(0) = ConditionTable(41)
        OriginalGroundTable(5) = ConditionTable(42)
        OriginalGroundTable(6) = ConditionTable(43)

        OriginalGroundTable(2) = 0

        ' Slot 26 is 1 only when the first soil-type code is exactly 1, and any other code,
        ' including 0, gives 0.55; SIZIRYOKU is later given index 26.
        If SoilTypeTable(0) = 1 Then
            OriginalGroundTable(26) = 1
        Else
            OriginalGroundTable(26) = 0.55
        End If

        ' Slot 1 is slot 0 times ConditionTable(6) and (7), divided by slots 5 and 6 and rounded
        ' to three places: 12 × 1 × 1 / (2 × 3) gives 2.
        OriginalGroundTable(1) = Math.Round(OriginalGroundTable(0) * ConditionTable(6) * ConditionTable(7) / (OriginalGroundTable(5) * OriginalGroundTable(6)), 3)

        OriginalGroundTable(10) = LayerTable(0, 1)

        OriginalGroundTable(11) = LayerTable(0, 2)

        OriginalGroundTable(12) = LayerTable(0, 3)

        OriginalGroundTable(13) = ConditionTable(28)

        ' qu and qa of the original ground (OriginalGroundTable(3) and (4)).
        Call SIZIRYOKU(OriginalGroundTable, 26, 27)

        ' Flag 21 is set only when slot 1 strictly exceeds slot 4, so equal values leave it at 0.
        If OriginalGroundTable(1) > OriginalGroundTable(4) Then

            OriginalGroundTable(21) = 1
        Else
            OriginalGroundTable(21) = 0

        End If

        ' Slot 30 is the ratio of ConditionTable(13) to (12), and it is passed to SOKUJI below.
        OriginalGroundTable(30) = ConditionTable(13) / ConditionTable(12)

        ' Immediate settlement of the original layers 0 to ConditionTable(53), an inclusive bound that
        ' must stay at 10 or below, because the tables hold 11 rows.
        OriginalGroundTable(23) = SOKUJI(SettlementTable, LayerTable, LayerBottomTable, ConditionTable(53), OriginalGroundTable(30), OriginalGroundTable(1))

        ' Flag 22 uses the same strict comparison, checking the settlement against the limit in
        ' ConditionTable(24).
        If (OriginalGroundTable(23) > ConditionTable(24)) Then
            OriginalGroundTable(22) = 1
        Else
            OriginalGroundTable(22) = 0

        End If

        ' The view is refreshed only after every derived value and flag above is set, and before
        ' anything is saved.
        GENZIBANVIEW()

        filenum = FreeFile()
        FileOpen(filenum, Module1.savefile, OpenMode.Random)


        ' The derived entries return to records 44–46, which is index + 3, the same slots the read
        ' loop maps them to.
        FilePut(filenum, ConditionTable(41), 44)
        FilePut(filenum, ConditionTable(42), 45)
        FilePut(filenum, ConditionTable(43), 46)


        ' The 50 OriginalGroundTable values fill records 350–399 and end just before ImprovedGroundTable at 400.
        J = 350

        For I = 0 To 49
            FilePut(filenum, OriginalGroundTable(I), J)
            J = J + 1
        Next

        ' SettlementTable is rewritten at record 640, where it was read, so the saved copy matches
        ' the array that was passed to SOKUJI.
        J = 640

        For I = 0 To 10
            For I1 = 0 To 6
                FilePut(filenum, SettlementTable(I, I1), J)
                J = J + 1
            Next
        Next

        D1 = OriginalGroundTable(29)
        D2 = OriginalGroundTable(27)

        J = 70

        For I = 0 To 9
            For I1 = 0 To 6
                FilePut(filenum, LayerInputTable(I, I1), J)
                J = J + 1
            Next
        Next

        J = 141
        For I = 0 To 9
            FilePut(filenum, HeightTable(I), J)
            J = J + 1
        Next

        J = 160
        For I = 0 To 10
            For I1 = 0 To 6
                FilePut(filenum, LayerTable(I, I1), J)
                J = J + 1
            Next
            D3 = LayerTable(I, 4)
            D4 = LayerTable(I, 5)
        Next
        J = 238
        For I = 0 To 10
            FilePut(filenum, LayerBottomTable(I), J)
            J = J + 1
        Next

        J = 250
        For I = 0 To 11
            For I1 = 0 To 6
                FilePut(filenum, ImprovedLayerTable(I, I1), J)
                J = J + 1
            Next
        Next
        J = 335
        For I = 0 To 11
            FilePut(filenum, ImprovedLayerBottomTable(I), J)
            J = J + 1
        Next

        J = 520
        For I = 0 To 11
            For I1 = 0 To 6
                FilePut(filenum, LayerInImprovementTable(I, I1), J)
                J = J + 1
            Next
        Next
        J = 630
        For I = 0 To 9
            FilePut(filenum, SoilTypeTable(I), J)
            J = J + 1
        Next

        ' ImprovedGroundTable, LowerGroundTable and ImprovedSettlementTable are read but not
        ' written here, so their records keep their previous contents.
        FileClose(filenum)


    End Sub

End Class
