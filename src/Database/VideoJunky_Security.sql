-- Database\VideoJunky_Security.mdb: users, their permissions, log-ons. One user with every right.
CREATE TABLE MSysDbPassword(PWD TEXT);
INSERT INTO MSysDbPassword VALUES('vjdata');
CREATE TABLE Security(UserID INTEGER PRIMARY KEY AUTOINCREMENT, UserName TEXT COLLATE NOCASE, NTUserName TEXT COLLATE NOCASE,
 Password TEXT COLLATE NOCASE, Name TEXT COLLATE NOCASE, Surname TEXT COLLATE NOCASE, Access TEXT COLLATE NOCASE,
 Rights TEXT COLLATE NOCASE, Pic_Path TEXT COLLATE NOCASE);
CREATE TABLE LogonHistory("Date" DATETIME DEFAULT (datetime('now','localtime')), UserName TEXT COLLATE NOCASE,
 Name TEXT COLLATE NOCASE, Surname TEXT COLLATE NOCASE, NTUserName TEXT COLLATE NOCASE, C_Name TEXT COLLATE NOCASE);
CREATE TABLE User_Permissions(UserID INTEGER,
 ImportCustData BIT, ImportRentalData BIT, LockVJ BIT, CreateCust BIT, EditCust BIT, ContractPayments BIT,
 AdjustCustBal BIT, CreateContractPlan BIT, EditContractPlan BIT, CreateRental BIT, EditRental BIT, RentalTypes BIT,
 CreateRenCat BIT, EditRenCat BIT, MoveRenCat BIT, ChangeTagNo BIT, NewRenTrans BIT, SwopRentalItem BIT,
 FastReturns BIT, BulkReturns BIT, CustReturns BIT, NewReservation BIT, EditReservation BIT, NewCustWhishlist BIT,
 EditCustWhishlist BIT, Options BIT, CreatePromo BIT, EditPromo BIT, CreateUsers BIT, EditUsers BIT, BackupDB BIT,
 RestoreDB BIT, Compact BIT, ChangeDBPWds BIT, VoidTransactions BIT, UnreturnRental BIT, RptCust BIT, RptRentals BIT,
 RptReserve BIT, RptTrans BIT, RptRevenue BIT, CustomerTypes BIT, CheckCustBDay BIT, Payfines BIT, DeleteFines BIT,
 FindRentalByTag BIT, ManageGenres BIT, TransferRentals BIT, ViewTransfers BIT, AddComingSoon BIT,
 EditComingSoon BIT, PlayTrailers BIT, AutoMapTrailersnCovers BIT, AddSuppliers BIT, EditSuppliers BIT,
 ManageProdTypes BIT, AddProducts BIT, EditProducts BIT, AdjustStocks BIT, ReceiveStocks BIT, NewSale BIT,
 VoidSale BIT, PrintReceipts BIT, RegFingerprint BIT, BarcodeLabelPrinter BIT, ErrorViewer BIT, SendSMS BIT,
 ReadSMS BIT, CreateSMSTemplates BIT);
INSERT INTO Security(UserName, NTUserName, Password, Name, Surname, Access) VALUES('VJ User', 'VJ User', 'vjuser', 'VJ', 'User', 'FINE');
INSERT INTO User_Permissions VALUES(1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1,1);
