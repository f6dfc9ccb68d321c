' The program's reports, whose .rpt designs are missing: each names its title and the tables it shows
' (the store header VJ_STORE_INFO goes with every one).
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Each class in this file only forwards fixed arguments to the ReportClass constructor: the title
''' first, then the name of each table or view that the report reads.
''' </summary>
Public Class rpt_Customers_AllCust : Inherits ReportClass
    Sub New()
        ' The four customer reports on VJ_CUSTOMERS get identical table arguments. Only the title
        ' tells them apart in the constructor, so no difference in order or filter is set by this
        ' code.
        MyBase.New("All Customers", "VJ_CUSTOMERS")
    End Sub
End Class
Public Class rpt_Customers_AllCustByJoinDate : Inherits ReportClass
    Sub New()
        MyBase.New("All Customers By Date Joined", "VJ_CUSTOMERS")
    End Sub
End Class
Public Class rpt_Customers_AllInActiveCust : Inherits ReportClass
    Sub New()
        MyBase.New("All In-Active Customers", "VJ_CUSTOMERS")
    End Sub
End Class
Public Class rpt_Customers_CustWithNegBalance : Inherits ReportClass
    Sub New()
        ' This uses the same customer table as the three reports above, and the constructor sets
        ' no balance condition.
        MyBase.New("Customers with Negative Balances", "VJ_CUSTOMERS")
    End Sub
End Class
Public Class rpt_Customers_AuthRentersByCustomer : Inherits ReportClass
    Sub New()
        MyBase.New("All Customers With Authorized Renters", "vwAuthRentersByCustomer")
    End Sub
End Class
Public Class rpt_Customers_ContractPaymentsByCust : Inherits ReportClass
    Sub New()
        ' This report and the By Date report below pass the same view. The title is the only
        ' constructor argument that differs between them.
        MyBase.New("Contract Payments By Customer", "vw_ContractPaymentsByCustomer")
    End Sub
End Class
Public Class rpt_Customers_ContractPaymentsByDate : Inherits ReportClass
    Sub New()
        MyBase.New("Contract Payments By Date", "vw_ContractPaymentsByCustomer")
    End Sub
End Class
Public Class rpt_Customers_BalanceAdjustmentsByCust : Inherits ReportClass
    Sub New()
        ' No other report in this file passes this balance adjustments view.
        MyBase.New("Balance Adjustments By Customer", "vw_BalanceAdjustmentsByCustomer")
    End Sub
End Class
Public Class rpt_Customers_WishlistByRentals : Inherits ReportClass
    Sub New()
        ' vw_Wishlists is passed by this report alone.
        MyBase.New("Full Wish List Report By Rental", "vw_Wishlists")
    End Sub
End Class
Public Class rpt_Customers_FilnesBySelectedCust : Inherits ReportClass
    Sub New()
        ' The constructor takes no customer argument; only the title and the view are fixed here.
        MyBase.New("All Fines By Selected Customer", "vw_CustomerFines")
    End Sub
End Class
Public Class rpt_Customers_RentedItemsBySelectedCust : Inherits ReportClass
    Sub New()
        ' As with the fines report, no customer is passed here, just the title and the view name.
        MyBase.New("Items Rented By Customer", "vw_ITEMS_RENTED_BY_CUST")
    End Sub
End Class
Public Class rpt_Rentals_AllTitles : Inherits ReportClass
    Sub New()
        ' This is the only report in this file that passes more than one table name: the rental
        ' item header and the rental categories.
        MyBase.New("All Titles", "VJ_RENTAL_ITEM_HEADER", "VJ_RENTAL_CATEGORIES")
    End Sub
End Class
Public Class rpt_Rentals_AllRentals : Inherits ReportClass
    Sub New()
        ' Seven rental reports, from this one through the by-genre report, pass vw_RentalItems and
        ' differ only in title at this point.
        MyBase.New("All Rentals", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllRentalsByDateCreated : Inherits ReportClass
    Sub New()
        MyBase.New("All Rentals By Date Created", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllRentalsByCategory : Inherits ReportClass
    Sub New()
        MyBase.New("All Rentals By Category", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllRentalsByRentalNumber : Inherits ReportClass
    Sub New()
        MyBase.New("All Rentals By Rental Number", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllRentalsByLastUPDDTE : Inherits ReportClass
    Sub New()
        MyBase.New("All Rentals By Last Modified Date/Time", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllInActiveRentals : Inherits ReportClass
    Sub New()
        MyBase.New("All Inactive Rentals", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllRentalsByGenre : Inherits ReportClass
    Sub New()
        MyBase.New("All Rentals By Genre", "vw_RentalItems")
    End Sub
End Class
Public Class rpt_Rentals_AllOutRentals : Inherits ReportClass
    Sub New()
        ' The all-out, overdue and due-today reports share vw_OutRentals. Nothing in the
        ' constructor limits rows by date, so the title alone separates them here.
        MyBase.New("All Out Rentals", "vw_OutRentals")
    End Sub
End Class
Public Class rpt_Rentals_AllOverDueRentals : Inherits ReportClass
    Sub New()
        MyBase.New("Overdue Rentals", "vw_OutRentals")
    End Sub
End Class
Public Class rpt_Rentals_AllRentalsDueToday : Inherits ReportClass
    Sub New()
        MyBase.New("Rentals Due Today", "vw_OutRentals")
    End Sub
End Class
Public Class rpt_Reservations_TodaysOpenReservationsByCustomer : Inherits ReportClass
    Sub New()
        ' Five reservation reports share vw_Reservations_All, covering both the open lists and the
        ' closed-by-date list. As above, only the title differs.
        MyBase.New("Todays Open Reservations", "vw_Reservations_All")
    End Sub
End Class
Public Class rpt_Reservations_AllReservations : Inherits ReportClass
    Sub New()
        MyBase.New("All Open Reservations", "vw_Reservations_All")
    End Sub
End Class
Public Class rpt_Reservations_AllReservationsByDate : Inherits ReportClass
    Sub New()
        MyBase.New("All Open Reservations By Date", "vw_Reservations_All")
    End Sub
End Class
Public Class rpt_Reservations_AllReservationsByCustomer : Inherits ReportClass
    Sub New()
        MyBase.New("All Open Reservations By Customer", "vw_Reservations_All")
    End Sub
End Class
Public Class rpt_Reservations_AllCollectedReservationsByDate : Inherits ReportClass
    Sub New()
        MyBase.New("All Closed Reservations By Date", "vw_Reservations_All")
    End Sub
End Class
Public Class rpt_RentalTrans_AllTransactions : Inherits ReportClass
    Sub New()
        ' Five transaction reports, from all transactions to by customer, share
        ' vw_RentalTransactions, and only their titles vary.
        MyBase.New("All Rental Transactions", "vw_RentalTransactions")
    End Sub
End Class
Public Class rpt_RentalTrans_TodaysTransactions : Inherits ReportClass
    Sub New()
        MyBase.New("Today's Rental Transactions", "vw_RentalTransactions")
    End Sub
End Class
Public Class rpt_RentalTrans_YesterdaysTransactions : Inherits ReportClass
    Sub New()
        MyBase.New("Yesterday's Rental Transactions", "vw_RentalTransactions")
    End Sub
End Class
Public Class rpt_RentalTrans_AllTransactionsByDate : Inherits ReportClass
    Sub New()
        MyBase.New("All Rental Transactions By Date", "vw_RentalTransactions")
    End Sub
End Class
Public Class rpt_RentalTrans_AllTransactionsByCustomer : Inherits ReportClass
    Sub New()
        MyBase.New("All Rental Transactions By Customer", "vw_RentalTransactions")
    End Sub
End Class
Public Class rpt_Revenue_TotalProfitByTitle : Inherits ReportClass
    Sub New()
        ' The sort order named in each profit title is only text here. This pair shares
        ' vw_ProfitOnTitles and the next pair shares vw_ProfitOnRentals.
        MyBase.New("Total Profit By Title (Sorted By Title)", "vw_ProfitOnTitles")
    End Sub
End Class
Public Class rpt_Revenue_TotalProfitByTitle_SortedByProfit : Inherits ReportClass
    Sub New()
        MyBase.New("Total Profit By Title (Sorted By Profit)", "vw_ProfitOnTitles")
    End Sub
End Class
Public Class rpt_Revenue_TotalProfitByRentals_SortedByTitle : Inherits ReportClass
    Sub New()
        MyBase.New("Total Profit By Rental Item (Sorted By Title)", "vw_ProfitOnRentals")
    End Sub
End Class
Public Class rpt_Revenue_TotalProfitByRentals_SortedByProfit : Inherits ReportClass
    Sub New()
        MyBase.New("Total Profit By Rental Item (Sorted By Profit)", "vw_ProfitOnRentals")
    End Sub
End Class
Public Class rpt_Revenue_IncomeStatement : Inherits ReportClass
    Sub New()
        ' The income statement is the only report that reads vw_Revenue_IncomeStatement.
        MyBase.New("Income Statement", "vw_Revenue_IncomeStatement")
    End Sub
End Class
