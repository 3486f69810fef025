Partial Class frmNotesReservesAndSurplus
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim NumberCellType33 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType34 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType35 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType36 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType37 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType38 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType39 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType40 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType41 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType42 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType43 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType44 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType45 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType46 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType47 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType48 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType49 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType50 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType51 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType52 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType53 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType54 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType5 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType6 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType7 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType8 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType55 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotesReservesAndSurplus))
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 23).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 23).Formula = "RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 23).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 23).Tag = "DividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 23).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 24).Tag = "TransferToGeneralReserve"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 25).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 25).Formula = "RC[-5]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 25).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 25).Tag = "AppropriationsForDividendDividendTaxAndGeneralReserve"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 25).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 26).Tag = "AppropriationTowardsBonusShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 27).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 27).Formula = "RC[-23]-RC[-16]-RC[-2]-RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 27).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 27).Tag = "ChangesInReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 27).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 28).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 28).Formula = "RC[-27]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 28).Tag = "Reserves-Closing"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 28).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 29).Tag = "DescriptionOfNatureAndPurposeOfOtherReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 30).Tag = "VenturersShareOfPostAcquisitionReservesOfJointlyControlledEnterprise"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(24, 31).Tag = "DisclosureOfDetailsOfTransferToCapitalRedemptionReserveOnAccountOfCompanyPur" & _
            "chasesOfOwnShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 0).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 0).Value = "          SurplusMember"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 1).Tag = "Reserves-Opening"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 2).Tag = "ProfitLossForPeriod"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 3).Tag = "OtherAdditionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 4).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 4).Formula = "RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 4).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 4).Tag = "AdditionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 4).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 5).Tag = "SecuritiesPremiumAdjustedBonusShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 6).Tag = "SecuritiesPremiumAdjustedWritingOffPreliminaryExpenses"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 7).Tag = "SecuritiesPremiumAdjustedWritingOffDiscountExpensesIssueSharesDebentures"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 8).Tag = "SecuritiesPremiumAdjustedPremiumPayableRedemptionPreferenceSharesDebentures"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 9).Tag = "OtherUtilisationOfSecuritiesPremiumIfPermitted"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 10).Tag = "OtherDeductionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 11).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 11).Formula = "RC[-6]+RC[-5]+RC[-4]+RC[-3]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 11).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 11).Tag = "DeductionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 11).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 12).Tag = "InterimEquityDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 13).Tag = "InterimPreferredDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 14).Tag = "InterimSpecialDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 15).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 15).Formula = "RC[-3]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 15).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 15).Tag = "InterimDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 15).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 16).Tag = "FinalEquityDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 17).Tag = "FinalPreferredDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 18).Tag = "FinalSpecialDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 19).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 19).Formula = "RC[-3]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 19).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 19).Tag = "FinalDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 19).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 20).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 20).Formula = "RC[-5]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 20).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 20).Tag = "DividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 20).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 21).Tag = "EquityDividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 22).Tag = "PreferredDividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 23).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 23).Formula = "RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 23).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 23).Tag = "DividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 23).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 24).Tag = "TransferToGeneralReserve"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 25).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 25).Formula = "RC[-5]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 25).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 25).Tag = "AppropriationsForDividendDividendTaxAndGeneralReserve"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 25).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 26).Tag = "AppropriationTowardsBonusShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 27).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 27).Formula = "RC[-23]-RC[-16]-RC[-2]-RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 27).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 27).Tag = "ChangesInReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 27).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 28).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 28).Formula = "RC[-27]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 28).Tag = "Reserves-Closing"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 28).Value = 0
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 29).Tag = "DescriptionOfNatureAndPurposeOfOtherReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 30).Tag = "VenturersShareOfPostAcquisitionReservesOfJointlyControlledEnterprise"
        Me.sprStatemetofChangesInReserves_Sheet1.Cells.Get(25, 31).Tag = "DisclosureOfDetailsOfTransferToCapitalRedemptionReserveOnAccountOfCompanyPur" & _
            "chasesOfOwnShares"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "Components of reserves [Axis]"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "Reserves at beginning of period *"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 2).ColumnSpan = 3
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "Additions to reserves [Abstract]"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 7
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "Deductions to reserves [Abstract]"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 4
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "Interim dividend appropriation [Abstract]"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 16).ColumnSpan = 4
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Final dividend appropriation [Abstract]"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "Total dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 21).ColumnSpan = 3
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "Dividend tax appropriation [Abstract]"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "Transfer to general reserve"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "Total appropriations for dividend, dividend tax and general reserve"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "Appropriation towards bonus shares"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "Total changes in reserves *"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 28).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "Reserves at end of period *"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "Description of nature and purpose of other reserves/funds"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 30).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "Venturer's share of post-acquisition reserves of jointly controlled enterprise"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 31).RowSpan = 2
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "Disclosure of details of transfer to capital redemption reserve on account of " & _
            " company purchases of own shares"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "Profit (loss) for period"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "Other additions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "Total additions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "Securities premium adjusted bonus shares"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "Securities premium adjusted writing off preliminary expenses"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "Securities premium adjusted writing  off discount expenses issue shares debent" & _
            "ures"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "Securities premium adjusted premium payable redemption preference shares de" & _
            "bentures"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "Other utilisation of securities premium if permitted"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "Other deductions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "Total deductions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "Interim equity dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "Interim preferred dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "Interim special dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "Total interim dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "Final equity dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "Final preferred dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "Final special dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "Total final dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "Equity dividend tax appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "Preferred dividend tax appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "Total dividend tax appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Rows.Get(0).Height = 34.0!
        Me.sprStatemetofChangesInReserves_Sheet1.ColumnHeader.Rows.Get(1).Height = 73.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(0).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(0).Width = 299.0!
        NumberCellType33.DecimalPlaces = 2
        NumberCellType33.MaximumValue = 99999999999999.0R
        NumberCellType33.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(1).CellType = NumberCellType33
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(1).Tag = "Reserves-Opening"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(1).Width = 120.0!
        NumberCellType34.DecimalPlaces = 2
        NumberCellType34.MaximumValue = 99999999999999.0R
        NumberCellType34.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(2).CellType = NumberCellType34
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(2).Label = "Profit (loss) for period"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(2).Tag = "ProfitLossForPeriod"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(2).Width = 120.0!
        NumberCellType35.DecimalPlaces = 2
        NumberCellType35.MaximumValue = 99999999999999.0R
        NumberCellType35.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(3).CellType = NumberCellType35
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(3).Label = "Other additions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(3).Tag = "OtherAdditionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(3).Width = 119.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType36.DecimalPlaces = 2
        NumberCellType36.MaximumValue = 99999999999999.0R
        NumberCellType36.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).CellType = NumberCellType36
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).Formula = "RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).Label = "Total additions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).Tag = "AdditionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(4).Width = 120.0!
        NumberCellType37.DecimalPlaces = 2
        NumberCellType37.MaximumValue = 99999999999999.0R
        NumberCellType37.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(5).CellType = NumberCellType37
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(5).Label = "Securities premium adjusted bonus shares"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(5).Tag = "SecuritiesPremiumAdjustedBonusShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(5).Width = 120.0!
        NumberCellType38.DecimalPlaces = 2
        NumberCellType38.MaximumValue = 99999999999999.0R
        NumberCellType38.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(6).CellType = NumberCellType38
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(6).Label = "Securities premium adjusted writing off preliminary expenses"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(6).Tag = "SecuritiesPremiumAdjustedWritingOffPreliminaryExpenses"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(6).Width = 120.0!
        NumberCellType39.DecimalPlaces = 2
        NumberCellType39.MaximumValue = 99999999999999.0R
        NumberCellType39.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(7).CellType = NumberCellType39
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(7).Label = "Securities premium adjusted writing  off discount expenses issue shares debentur" & _
            "es"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(7).Tag = "SecuritiesPremiumAdjustedWritingOffDiscountExpensesIssueSharesDebentures"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(7).Width = 120.0!
        NumberCellType40.DecimalPlaces = 2
        NumberCellType40.MaximumValue = 99999999999999.0R
        NumberCellType40.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(8).CellType = NumberCellType40
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(8).Label = "Securities premium adjusted premium payable redemption preference shares debentu" & _
            "res"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(8).Tag = "SecuritiesPremiumAdjustedPremiumPayableRedemptionPreferenceSharesDebentures"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(8).Width = 120.0!
        NumberCellType41.DecimalPlaces = 2
        NumberCellType41.MaximumValue = 99999999999999.0R
        NumberCellType41.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(9).CellType = NumberCellType41
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(9).Label = "Other utilisation of securities premium if permitted"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(9).Tag = "OtherUtilisationOfSecuritiesPremiumIfPermitted"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(9).Width = 120.0!
        NumberCellType42.DecimalPlaces = 2
        NumberCellType42.MaximumValue = 99999999999999.0R
        NumberCellType42.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(10).CellType = NumberCellType42
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(10).Label = "Other deductions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(10).Tag = "OtherDeductionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(10).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType43.DecimalPlaces = 2
        NumberCellType43.MaximumValue = 99999999999999.0R
        NumberCellType43.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).CellType = NumberCellType43
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).Formula = "RC[-6]+RC[-5]+RC[-4]+RC[-3]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).Label = "Total deductions to reserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).Tag = "DeductionsToReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(11).Width = 120.0!
        NumberCellType44.DecimalPlaces = 2
        NumberCellType44.MaximumValue = 99999999999999.0R
        NumberCellType44.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(12).CellType = NumberCellType44
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(12).Label = "Interim equity dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(12).Tag = "InterimEquityDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(12).Width = 120.0!
        NumberCellType45.DecimalPlaces = 2
        NumberCellType45.MaximumValue = 99999999999999.0R
        NumberCellType45.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(13).CellType = NumberCellType45
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(13).Label = "Interim preferred dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(13).Tag = "InterimPreferredDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(13).Width = 120.0!
        NumberCellType46.DecimalPlaces = 2
        NumberCellType46.MaximumValue = 99999999999999.0R
        NumberCellType46.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(14).CellType = NumberCellType46
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(14).Label = "Interim special dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(14).Tag = "InterimSpecialDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(14).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType47.DecimalPlaces = 2
        NumberCellType47.MaximumValue = 99999999999999.0R
        NumberCellType47.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(15).CellType = NumberCellType47
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(15).Formula = "RC[-3]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(15).Label = "Total interim dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(15).Tag = "InterimDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(15).Width = 121.0!
        NumberCellType48.DecimalPlaces = 2
        NumberCellType48.MaximumValue = 99999999999999.0R
        NumberCellType48.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(16).CellType = NumberCellType48
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(16).Label = "Final equity dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(16).Tag = "FinalEquityDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(16).Width = 120.0!
        NumberCellType49.DecimalPlaces = 2
        NumberCellType49.MaximumValue = 99999999999999.0R
        NumberCellType49.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(17).CellType = NumberCellType49
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(17).Label = "Final preferred dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(17).Tag = "FinalPreferredDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(17).Width = 120.0!
        NumberCellType50.DecimalPlaces = 2
        NumberCellType50.MaximumValue = 99999999999999.0R
        NumberCellType50.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(18).CellType = NumberCellType50
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(18).Label = "Final special dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(18).Tag = "FinalSpecialDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(18).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(19).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType51.DecimalPlaces = 2
        NumberCellType51.MaximumValue = 99999999999999.0R
        NumberCellType51.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(19).CellType = NumberCellType51
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(19).Formula = "RC[-3]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(19).Label = "Total final dividend appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(19).Tag = "FinalDividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(19).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(20).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType52.DecimalPlaces = 2
        NumberCellType52.MaximumValue = 99999999999999.0R
        NumberCellType52.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(20).CellType = NumberCellType52
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(20).Formula = "RC[-5]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(20).Tag = "DividendAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(20).Width = 120.0!
        NumberCellType53.DecimalPlaces = 2
        NumberCellType53.MaximumValue = 99999999999999.0R
        NumberCellType53.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(21).CellType = NumberCellType53
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(21).Label = "Equity dividend tax appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(21).Tag = "EquityDividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(21).Width = 120.0!
        NumberCellType54.DecimalPlaces = 2
        NumberCellType54.MaximumValue = 99999999999999.0R
        NumberCellType54.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(22).CellType = NumberCellType54
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(22).Label = "Preferred dividend tax appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(22).Tag = "PreferredDividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(22).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(23).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType3.DecimalPlaces = 2
        NumberCellType3.MaximumValue = 99999999999999.0R
        NumberCellType3.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(23).CellType = NumberCellType3
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(23).Formula = "RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(23).Label = "Total dividend tax appropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(23).Tag = "DividendTaxAppropriation"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(23).Width = 120.0!
        NumberCellType4.DecimalPlaces = 2
        NumberCellType4.MaximumValue = 99999999999999.0R
        NumberCellType4.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(24).CellType = NumberCellType4
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(24).Tag = "TransferToGeneralReserve"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(24).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(25).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType5.DecimalPlaces = 2
        NumberCellType5.MaximumValue = 99999999999999.0R
        NumberCellType5.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(25).CellType = NumberCellType5
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(25).Formula = "RC[-5]+RC[-2]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(25).Tag = "AppropriationsForDividendDividendTaxAndGeneralReserve"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(25).Width = 120.0!
        NumberCellType6.DecimalPlaces = 2
        NumberCellType6.MaximumValue = 99999999999999.0R
        NumberCellType6.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(26).CellType = NumberCellType6
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(26).Tag = "AppropriationTowardsBonusShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(26).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(27).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType7.DecimalPlaces = 2
        NumberCellType7.MaximumValue = 99999999999999.0R
        NumberCellType7.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(27).CellType = NumberCellType7
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(27).Formula = "RC[-23]-RC[-16]-RC[-2]-RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(27).Tag = "ChangesInReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(27).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(28).BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(255, Byte), Integer))
        NumberCellType8.DecimalPlaces = 2
        NumberCellType8.MaximumValue = 99999999999999.0R
        NumberCellType8.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(28).CellType = NumberCellType8
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(28).Formula = "RC[-27]+RC[-1]"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(28).Locked = True
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(28).Tag = "Reserves-Closing"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(28).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(29).BackColor = System.Drawing.Color.PeachPuff
        TextCellType21.MaxLength = 0
        TextCellType21.Multiline = True
        TextCellType21.WordWrap = True
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(29).CellType = TextCellType21
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(29).Tag = "DescriptionOfNatureAndPurposeOfOtherReserves"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(29).Width = 120.0!
        NumberCellType55.DecimalPlaces = 2
        NumberCellType55.MaximumValue = 99999999999999.0R
        NumberCellType55.MinimumValue = -99999999999999.0R
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(30).CellType = NumberCellType55
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(30).Tag = "VenturersShareOfPostAcquisitionReservesOfJointlyControlledEnterprise"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(30).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(31).BackColor = System.Drawing.Color.PeachPuff
        TextCellType22.MaxLength = 0
        TextCellType22.Multiline = True
        TextCellType22.WordWrap = True
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(31).CellType = TextCellType22
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(31).Tag = "DisclosureOfDetailsOfTransferToCapitalRedemptionReserveOnAccountOfCompanyPur" & _
            "chasesOfOwnShares"
        Me.sprStatemetofChangesInReserves_Sheet1.Columns.Get(31).Width = 120.0!
        Me.sprStatemetofChangesInReserves_Sheet1.FrozenColumnCount = 1
        Me.sprStatemetofChangesInReserves_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Black, System.Drawing.SystemColors.ControlLightLight, System.Drawing.SystemColors.ControlDark, 1)
        Me.sprStatemetofChangesInReserves_Sheet1.PrintInfo.Footer = ""
        Me.sprStatemetofChangesInReserves_Sheet1.PrintInfo.Header = ""
        Me.sprStatemetofChangesInReserves_Sheet1.PrintInfo.JobName = ""
        Me.sprStatemetofChangesInReserves_Sheet1.PrintInfo.Printer = ""
        Me.sprStatemetofChangesInReserves_Sheet1.PrintInfo.ShowShadows = False
        Me.sprStatemetofChangesInReserves_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.sprStatemetofChangesInReserves_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprStatemetofChangesInReserves_Sheet1.RowHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.sprStatemetofChangesInReserves_Sheet1.Rows.Get(0).Locked = False
        Me.sprStatemetofChangesInReserves_Sheet1.Rows.Get(2).Height = 19.0!
        Me.sprStatemetofChangesInReserves_Sheet1.Rows.Get(5).Locked = False
        Me.sprStatemetofChangesInReserves_Sheet1.Rows.Get(12).Locked = False
        Me.sprStatemetofChangesInReserves_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprStatemetofChangesInReserves_Sheet1.SheetCornerStyle.Parent = "CornerDefault"
        Me.sprStatemetofChangesInReserves_Sheet1.StartingRowNumber = 0
        Me.sprStatemetofChangesInReserves_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Black, System.Drawing.SystemColors.ControlLightLight, System.Drawing.SystemColors.ControlDark, 1)
        Me.sprStatemetofChangesInReserves_Sheet1.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprStatemetofChangesInReserves_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.sprStatemetofChangesInReserves.About = "3.0.2004.2005"
        Me.sprStatemetofChangesInReserves.AccessibleDescription = "sprStatemetofChangesInReserves, Sheet1, Row 0, Column 0,      ReservesMember"
        Me.sprStatemetofChangesInReserves.BackColor = System.Drawing.SystemColors.Window
        Me.sprStatemetofChangesInReserves.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprStatemetofChangesInReserves.EditModeReplace = True
        Me.sprStatemetofChangesInReserves.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sprStatemetofChangesInReserves.Location = New System.Drawing.Point(15, 52)
        Me.sprStatemetofChangesInReserves.Name = "sprStatemetofChangesInReserves"
        Me.sprStatemetofChangesInReserves.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sprStatemetofChangesInReserves.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprStatemetofChangesInReserves_Sheet1})
        Me.sprStatemetofChangesInReserves.Size = New System.Drawing.Size(983, 502)
        Me.sprStatemetofChangesInReserves.TabIndex = 113
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprStatemetofChangesInReserves.TextTipAppearance = TipAppearance1
        Me.btnsubmit.BackColor = System.Drawing.Color.Transparent
        Me.btnsubmit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnsubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsubmit.ForeColor = System.Drawing.Color.Black
        Me.btnsubmit.Location = New System.Drawing.Point(238, 20)
        Me.btnsubmit.Name = "btnsubmit"
        Me.btnsubmit.Size = New System.Drawing.Size(75, 26)
        Me.btnsubmit.TabIndex = 1
        Me.btnsubmit.Text = "&Save"
        Me.btnsubmit.UseVisualStyleBackColor = False
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.btnDeleteChangesInReserves)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.btnValidate)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.btnsubmit)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.sprStatemetofChangesInReserves)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.Label2)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.Button1)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.lblFY)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.btnclose)
        Me.grpDetailsOfChangesinReserves.Controls.Add(Me.Label1)
        Me.grpDetailsOfChangesinReserves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDetailsOfChangesinReserves.ForeColor = System.Drawing.Color.Maroon
        Me.grpDetailsOfChangesinReserves.Location = New System.Drawing.Point(5, 62)
        Me.grpDetailsOfChangesinReserves.Name = "grpDetailsOfChangesinReserves"
        Me.grpDetailsOfChangesinReserves.Size = New System.Drawing.Size(1004, 584)
        Me.grpDetailsOfChangesinReserves.TabIndex = 139
        Me.grpDetailsOfChangesinReserves.TabStop = False
        Me.grpDetailsOfChangesinReserves.Text = "Statement of changes in reserves "
        Me.grpDetailsOfChangesinReserves.Visible = False
        Me.btnDeleteChangesInReserves.BackColor = System.Drawing.Color.Transparent
        Me.btnDeleteChangesInReserves.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteChangesInReserves.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteChangesInReserves.ForeColor = System.Drawing.Color.Black
        Me.btnDeleteChangesInReserves.Location = New System.Drawing.Point(462, 20)
        Me.btnDeleteChangesInReserves.Name = "btnDeleteChangesInReserves"
        Me.btnDeleteChangesInReserves.Size = New System.Drawing.Size(75, 26)
        Me.btnDeleteChangesInReserves.TabIndex = 116
        Me.btnDeleteChangesInReserves.Text = "&Delete"
        Me.btnDeleteChangesInReserves.UseVisualStyleBackColor = False
        Me.btnValidate.BackColor = System.Drawing.Color.Transparent
        Me.btnValidate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnValidate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValidate.ForeColor = System.Drawing.Color.Black
        Me.btnValidate.Location = New System.Drawing.Point(622, 20)
        Me.btnValidate.Name = "btnValidate"
        Me.btnValidate.Size = New System.Drawing.Size(98, 26)
        Me.btnValidate.TabIndex = 115
        Me.btnValidate.Text = "&Validate Data"
        Me.btnValidate.UseVisualStyleBackColor = False
        '
        'btnValidateData
        '
        Me.btnValidateData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnValidateData.Location = New System.Drawing.Point(235, 5)
        Me.btnValidateData.Name = "btnValidateData"
        Me.btnValidateData.Size = New System.Drawing.Size(90, 23)
        Me.btnValidateData.TabIndex = 140
        Me.btnValidateData.Text = "&Validate Data"
        Me.btnValidateData.UseVisualStyleBackColor = True
        '
        'frmNotesReservesAndSurplus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 673)
        Me.Controls.Add(Me.grpDetailsOfChangesinReserves)
        Me.Controls.Add(Me.btnValidateData)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnPreviewPrint)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblFillFrom)
        Me.Controls.Add(Me.lblstatus)
        Me.Controls.Add(Me.grpText)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblReserveAndSurplus)
        Me.Controls.Add(Me.grpFootNote)
        Me.Controls.Add(Me.sprReservesAndSurplus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNotesReservesAndSurplus"
        Me.Tag = "5"
        Me.Text = "[200200] Notes - Reserves and Surplus"
        CType(Me.sprReservesAndSurplus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.sprReservesAndSurplus_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.grpFootNote.ResumeLayout(False)
        Me.grpFootNote.PerformLayout()
        Me.grpText.ResumeLayout(False)
        Me.grpText.PerformLayout()
        CType(Me.sprStatemetofChangesInReserves_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprStatemetofChangesInReserves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDetailsOfChangesinReserves.ResumeLayout(False)
        Me.grpDetailsOfChangesinReserves.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
