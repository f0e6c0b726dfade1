-- GofukuSystem database schema (PostgreSQL 15), loaded into database datadb by setup.sh.
--
-- All names are unquoted, so the catalog holds them in lower case (backup/restore read the
-- table names from pg_tables). There are no foreign keys: restore deletes and reloads every
-- table in any order. Numeric columns that the program reads with CShort/CLng, or copies
-- into SQL text as they are (year update), are NOT NULL DEFAULT 0. Flags compared with =0
-- are integer. Columns that reach the CSV export are integer/bigint/numeric/text/date.
--
-- Suppliers and expense payees (経費先) share T_Supplier and one code space
-- (clsSearch.fncSupplierSearch reads both by SupplierCode). They are kept apart by
-- T_Supplier.SupplierClass: 0 = supplier (仕入先, listed by Q_SupplierList),
-- 1 = expense payee (経費先, listed by Q_CostlyList). T_PayControl.Class uses the same 0/1.
--
-- Receipt and payment kinds: T_MoneyDetails.MoneyType holds the T_ClassItem.ClassCode 0-9,
-- T_PayDetails.PayType holds the ClassCode 10-19; Q_MoneyList.Money1-10 and
-- Q_PayList.Pay1-10 are those codes in order.
--
-- Ledger views (Q_SalesLedger / Q_StockLedger), one row per slip line:
--   SlipYear   0 = current slip tables, 1 = T_Year* archive (incl. carry-over rows, 1900/01/01)
--   SlipClass  1 = goods line, 2 = tax line (outside tax), 3 = receipt / payment line
--   LedgerKey  SlipYear-SlipClass-SlipCode (archive: StorageKey in place of SlipCode); all lines
--              of one slip share it, the tax line differs only in the 3rd character
--              (frmLedger opens the slip of a 0-x-code key, skips 1-x-x keys)
--   ListKey    yyyy/MM/dd-K-SlipYear-slip-C-serial, K 1 = slip, 3 = receipt/payment; sorts
--              the running balance by date, slip lines together, tax line after the goods
--   StockPrice sale/purchase amount, PayPrice receipt/payment amount, SlipPrice slip total

SET client_min_messages = warning;

-- ---------------------------------------------------------------- master / setup tables

CREATE TABLE IF NOT EXISTS T_Company (
    Name text, Address1 text, Address2 text, ZipCode text, TelNo text, FaxNo text,
    BankName text, BankClass integer NOT NULL DEFAULT 0, BankCode text,
    StartDate date, EndDate date,
    TaxRound integer NOT NULL DEFAULT 0, DemandDay integer NOT NULL DEFAULT 20,
    TaxInput integer NOT NULL DEFAULT 0, SalesSlipInputMode integer NOT NULL DEFAULT 0,
    StockItemInputMode integer NOT NULL DEFAULT 0);

-- one row; NameN = 15 names of 10 characters, InputN = 15 x '0'/'1', ClassN = 15 x '0'-'3'
CREATE TABLE IF NOT EXISTS T_GageEnviron (
    Caption1 text, Name1 text, Input1 text, Class1 text,
    Caption2 text, Name2 text, Input2 text, Class2 text,
    Caption3 text, Name3 text, Input3 text, Class3 text,
    Caption4 text, Name4 text, Input4 text, Class4 text);

-- MasterCode = base + code: 100 house, 200 relation, 300 job, 400 section, 500 event, 600 unit
CREATE TABLE IF NOT EXISTS T_Master (
    MasterCode integer PRIMARY KEY, MasterName text NOT NULL DEFAULT '');

-- 0-9 receipt kinds, 10-19 payment kinds
CREATE TABLE IF NOT EXISTS T_ClassItem (
    ClassCode integer PRIMARY KEY, ClassName text);

CREATE TABLE IF NOT EXISTS T_TaxCalender (
    StartDate date, EndDate date, TaxPercent numeric NOT NULL DEFAULT 0);

-- SalesFreeCode = class & SalesFreeCount
CREATE TABLE IF NOT EXISTS T_SalesFree (
    SalesFreeCode text PRIMARY KEY, SalesFreeName text,
    SalesFreeCount integer NOT NULL DEFAULT 0,
    SalesFreePercent1 numeric NOT NULL DEFAULT 0, SalesFreePercent2 numeric NOT NULL DEFAULT 0,
    SalesFreePercent3 numeric NOT NULL DEFAULT 0, SalesFreePercent4 numeric NOT NULL DEFAULT 0,
    SalesFreePercent5 numeric NOT NULL DEFAULT 0, SalesFreePercent6 numeric NOT NULL DEFAULT 0,
    SalesFreePercent7 numeric NOT NULL DEFAULT 0,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text);

-- staff; MenberClass 0 社員, 1 パート, 2 紹介者, 3 その他
CREATE TABLE IF NOT EXISTS T_Menber (
    MenberCode integer PRIMARY KEY, MenberName text,
    MenberClass integer NOT NULL DEFAULT 0,
    MenberZip text, MenberAddress1 text, MenberAddress2 text,
    MenberTel text, MenberPoketTel text,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- SupplierClass 0 = supplier, 1 = expense payee. TaxType 0 内訳, 1 内訳(税率別), 2 伝票集計;
-- TaxRound 0 四捨五入, 1 切捨て, 2 切上げ; CollectSite 0-3 months; BankPaidCharge 1 = 当方
-- (we pay the transfer fee), 0 = 先方; PromissoryNote 0 no / 1 yes
CREATE TABLE IF NOT EXISTS T_Supplier (
    SupplierCode integer PRIMARY KEY, SupplierClass integer NOT NULL DEFAULT 0,
    SupplierName text, ZipCode text, Address1 text, Address2 text, TelNo text, FaxNo text,
    DemandDay integer NOT NULL DEFAULT 0, TaxType integer NOT NULL DEFAULT 0,
    TaxRound integer NOT NULL DEFAULT 0, CarryOver integer NOT NULL DEFAULT 0,
    CollectSite integer NOT NULL DEFAULT 0, CollectDay integer NOT NULL DEFAULT 0,
    BankPaidCharge integer NOT NULL DEFAULT 0, PromissoryNote integer NOT NULL DEFAULT 0,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- ItemClass 0 商品 / 1 加工; ItemStockCheck 0 する / 1 しない; GetItemShow 0 する / 1 しない.
-- Negative ItemCode rows are free places (ItemIndex 1..500 = digit of T_UserMenber.GetItem).
CREATE TABLE IF NOT EXISTS T_Item (
    ItemCode integer PRIMARY KEY, ItemName text, ItemUnit text,
    ItemClass integer NOT NULL DEFAULT 0, ItemStockCheck integer NOT NULL DEFAULT 0,
    ItemStockSerialNo integer NOT NULL DEFAULT 0, GetItemShow integer NOT NULL DEFAULT 0,
    ItemIndex integer,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- set items (セット商品); SectionCode = T_Master.MasterCode (4xx)
CREATE TABLE IF NOT EXISTS T_PlanItem (
    PlanCode text PRIMARY KEY, PlanName text,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

CREATE TABLE IF NOT EXISTS T_PlanItemDetail (
    PlanCode text NOT NULL, SerialNo integer NOT NULL,
    SectionCode integer NOT NULL DEFAULT 0, TaxClass integer NOT NULL DEFAULT 0,
    SupplierCode integer NOT NULL DEFAULT 0, ItemCode integer NOT NULL DEFAULT 0,
    ItemNumber text, ItemName text, ItemUnit text,
    ItemCost integer NOT NULL DEFAULT 0, ItemCount integer NOT NULL DEFAULT 0,
    ItemPrice integer NOT NULL DEFAULT 0, ItemClass integer NOT NULL DEFAULT 0,
    PRIMARY KEY (PlanCode, SerialNo));

CREATE TABLE IF NOT EXISTS T_ZipNew (
    ZipKey integer PRIMARY KEY, ZipCode text,
    SubAddress1 text, SubAddress2 text, SubAddress3 text,
    Address1 text, Address2 text, Address3 text,
    EntryDate timestamp(0), EditDate timestamp(0));

-- ---------------------------------------------------------------- customers

-- fixed customers; UserCode is the phone number or class prefix & 4 digits.
-- Codes of staff / house (HouseRenge = T_Master 100 + code) are un-based.
CREATE TABLE IF NOT EXISTS T_User (
    UserCode text PRIMARY KEY, UserControlCode text,
    ChageMenberCode integer NOT NULL DEFAULT 0, IntroductionMenberCode integer NOT NULL DEFAULT 0,
    HouseRenge integer NOT NULL DEFAULT 0, HouseMark text,
    ZipCode text, Address1 text, Address2 text, AriaCode text,
    Check1 integer NOT NULL DEFAULT 0, Check2 integer NOT NULL DEFAULT 0,
    Check3 integer NOT NULL DEFAULT 0, Comment text,
    DemandSendName text, GuidanceSendName text, DocumentSendName text,
    BankClass integer NOT NULL DEFAULT 0, PayType integer NOT NULL DEFAULT 0,
    BankName text, BankCode text, BankEntryName text,
    SalesYear1 integer NOT NULL DEFAULT 0, SalesPrice1 integer NOT NULL DEFAULT 0,
    SalesYear2 integer NOT NULL DEFAULT 0, SalesPrice2 integer NOT NULL DEFAULT 0,
    SalesYear3 integer NOT NULL DEFAULT 0, SalesPrice3 integer NOT NULL DEFAULT 0,
    CarryOver integer NOT NULL DEFAULT 0,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- family members; RelationCode / JobCode are un-based (T_Master 200 / 300 + code)
CREATE TABLE IF NOT EXISTS T_UserMenber (
    UserCode text NOT NULL, UserMenberIndex integer NOT NULL, UserName text,
    Berthday date, RelationCode integer NOT NULL DEFAULT 0, JobCode integer NOT NULL DEFAULT 0,
    MenberComment text, GroupupYear integer NOT NULL DEFAULT 0,
    GagePoint text, GageSize text, GageComment text,
    GetItem text NOT NULL DEFAULT repeat('0', 500),
    PRIMARY KEY (UserCode, UserMenberIndex));

CREATE TABLE IF NOT EXISTS T_NewUser (
    NewUserCode integer PRIMARY KEY, TelNo text, UserControlCode text,
    ChageMenberCode integer NOT NULL DEFAULT 0, IntroductionMenberCode integer NOT NULL DEFAULT 0,
    HouseRenge integer NOT NULL DEFAULT 0, ZipCode text, Address1 text, Address2 text,
    AriaCode text, HouseMark text,
    Check1 integer NOT NULL DEFAULT 0, Check2 integer NOT NULL DEFAULT 0,
    Check3 integer NOT NULL DEFAULT 0, GuidanceSendName text, Comment text,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

CREATE TABLE IF NOT EXISTS T_NewUserMenber (
    NewUserCode integer NOT NULL, UserMenberIndex integer NOT NULL, UserName text,
    GroupupYear integer NOT NULL DEFAULT 0, Berthday date,
    RelationCode integer NOT NULL DEFAULT 0, JobCode integer NOT NULL DEFAULT 0,
    MenberComment text, GagePoint text, GageSize text, GageComment text,
    GetItem text NOT NULL DEFAULT repeat('0', 500),
    PRIMARY KEY (NewUserCode, UserMenberIndex));

CREATE TABLE IF NOT EXISTS T_UserCrjit (
    UserCode text, CrjitIndex integer, CrjitNumber text,
    CrjitCounter integer NOT NULL DEFAULT 0, CrjitStartDate date, CrjitBoonthAddMonth text,
    CrjitBoonthAddPrice integer NOT NULL DEFAULT 0, CrjitPayPrice integer NOT NULL DEFAULT 0,
    CrjitComment text, CrjitPayMonth text);

-- ---------------------------------------------------------------- slips (current period)

-- sales; TaxOutPrice = total without tax, TaxPrice = all tax, InTaxPrice = tax inside prices,
-- DetailPrice = sum of detail ItemPrice; slip total = TaxOutPrice + TaxPrice
CREATE TABLE IF NOT EXISTS T_SalesSlip (
    SlipCode text PRIMARY KEY, SalesDate date NOT NULL,
    LimitDate date, RentalStartDate date, RentalEndDate date,
    UserCode text, UserName text,
    ChageMenberCode integer NOT NULL DEFAULT 0, IntroductionMenberCode integer NOT NULL DEFAULT 0,
    SalesmanCode integer NOT NULL DEFAULT 0,
    DetailPrice integer NOT NULL DEFAULT 0, InTaxPrice integer NOT NULL DEFAULT 0,
    TaxOutPrice integer NOT NULL DEFAULT 0, InProcessCost integer NOT NULL DEFAULT 0,
    TaxPrice integer NOT NULL DEFAULT 0, SlipTaxPercent numeric NOT NULL DEFAULT 0,
    SectionSalesPrice1 integer NOT NULL DEFAULT 0, SectionSalesPrice2 integer NOT NULL DEFAULT 0,
    SectionSalesPrice3 integer NOT NULL DEFAULT 0, SectionSalesPrice4 integer NOT NULL DEFAULT 0,
    SectionSalesPrice5 integer NOT NULL DEFAULT 0, SectionSalesPrice6 integer NOT NULL DEFAULT 0,
    SectionSalesPrice7 integer NOT NULL DEFAULT 0, SectionSalesPrice8 integer NOT NULL DEFAULT 0,
    SectionSalesPrice9 integer NOT NULL DEFAULT 0, SectionSalesPrice10 integer NOT NULL DEFAULT 0,
    Memo1 text, Memo2 text, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- ItemGroup 'S' = set header (ItemCode holds the PlanCode)
CREATE TABLE IF NOT EXISTS T_SalesSlipDetail (
    SlipCode text NOT NULL, SerialNo integer NOT NULL,
    SectionCode integer NOT NULL DEFAULT 0, TaxClass integer NOT NULL DEFAULT 0,
    SupplierCode integer NOT NULL DEFAULT 0, ItemGroup text, ItemCode text,
    ItemNumber text, ItemName text, ItemUnit text,
    ItemCount integer NOT NULL DEFAULT 0, ItemCost integer NOT NULL DEFAULT 0,
    ItemPrice integer NOT NULL DEFAULT 0, ItemClass integer NOT NULL DEFAULT 0,
    PRIMARY KEY (SlipCode, SerialNo));

-- receipts; MoneyTotal = sum of detail ItemPrice
CREATE TABLE IF NOT EXISTS T_MoneySlip (
    SlipCode integer PRIMARY KEY, InDate date NOT NULL, UserCode text, UserName text,
    MoneyTotal integer NOT NULL DEFAULT 0, Memo1 text, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- MoneyType = T_ClassItem.ClassCode 0-9; Crjit* = credit plan of the line (CrjitCounter
-- months > 0), copied to T_UserCrjit by the year update
CREATE TABLE IF NOT EXISTS T_MoneyDetails (
    SlipCode integer NOT NULL, SerialNo integer NOT NULL,
    MoneyType integer NOT NULL DEFAULT 0, ItemPrice integer NOT NULL DEFAULT 0, ItemNote text,
    CrjitNumber text, CrjitCounter integer NOT NULL DEFAULT 0, CrjitStartDate date,
    CrjitBoonthAddMonth text, CrjitBoonthAddPrice integer NOT NULL DEFAULT 0,
    CrjitPayPrice integer NOT NULL DEFAULT 0, CrjitComment text, CrjitPayMonth text,
    PRIMARY KEY (SlipCode, SerialNo));

-- purchases; amounts as in T_SalesSlip, DetailPrice = sum of ItemCost * ItemCount
CREATE TABLE IF NOT EXISTS T_SupplierSlip (
    SlipCode integer PRIMARY KEY, SlipDate date NOT NULL,
    SupplierCode integer NOT NULL DEFAULT 0, SupplierSlipCode text,
    DetailPrice integer NOT NULL DEFAULT 0, InTaxPrice integer NOT NULL DEFAULT 0,
    TaxOutPrice integer NOT NULL DEFAULT 0, TaxPrice integer NOT NULL DEFAULT 0,
    SlipTaxPercent numeric NOT NULL DEFAULT 0, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- ItemNumber = stock number (GoodsCode = ItemCode-ItemNumber), SalesPrice = selling price
CREATE TABLE IF NOT EXISTS T_SupplierSlipDetail (
    SlipCode integer NOT NULL, SerialNo integer NOT NULL,
    TaxClass integer NOT NULL DEFAULT 0, ItemCode integer NOT NULL DEFAULT 0,
    ItemNumber text, ItemName text, ItemUnit text,
    ItemCost integer NOT NULL DEFAULT 0, ItemCount integer NOT NULL DEFAULT 0,
    ItemComment text, SalesPrice integer NOT NULL DEFAULT 0,
    PRIMARY KEY (SlipCode, SerialNo));

-- payments (to suppliers and expense payees); PayTotal = sum of detail ItemPrice
CREATE TABLE IF NOT EXISTS T_PaySlip (
    SlipCode integer PRIMARY KEY, OutDate date NOT NULL,
    SupplierCode integer NOT NULL DEFAULT 0, PayTotal integer NOT NULL DEFAULT 0,
    Memo1 text, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- PayType = T_ClassItem.ClassCode 10-19
CREATE TABLE IF NOT EXISTS T_PayDetails (
    SlipCode integer NOT NULL, SerialNo integer NOT NULL,
    PayType integer NOT NULL DEFAULT 0, ItemPrice integer NOT NULL DEFAULT 0, ItemNote text,
    PRIMARY KEY (SlipCode, SerialNo));

-- carried-over stock (rebuilt by the year update from T_Tanaoroshi SlipClass 3)
CREATE TABLE IF NOT EXISTS T_StockedSlip (
    SlipCode integer PRIMARY KEY, StockItemDate date,
    SupplierCode integer NOT NULL DEFAULT 0, ItemCode integer NOT NULL DEFAULT 0,
    ItemNumber text, ItemName text,
    ItemCost integer NOT NULL DEFAULT 0, ItemCount integer NOT NULL DEFAULT 0,
    SalesPrice integer NOT NULL DEFAULT 0, ItemComment1 text, ItemComment2 text, ItemUnit text,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

-- stock-taking sheet for StartDate..EndDate. SlipClass 0 = carried stock line, 1 = purchase
-- line, 2 = sales line (SlipCode/UserCode/UserName of the slip), 3 = one total row per
-- GoodsCode (StockCount = CarryCount + InCount - OutCount + AdjustCount1..4)
CREATE TABLE IF NOT EXISTS T_Tanaoroshi (
    GoodsCode text NOT NULL, SlipClass integer NOT NULL DEFAULT 3, SlipCode text,
    SlipDate date, SupplierCode integer NOT NULL DEFAULT 0, UserCode text, UserName text,
    GoodsName text, ItemCost integer NOT NULL DEFAULT 0,
    CarryCount integer NOT NULL DEFAULT 0, InCount integer NOT NULL DEFAULT 0,
    OutCount integer NOT NULL DEFAULT 0,
    AdjustCount1 integer NOT NULL DEFAULT 0, AdjustCount2 integer NOT NULL DEFAULT 0,
    AdjustCount3 integer NOT NULL DEFAULT 0, AdjustCount4 integer NOT NULL DEFAULT 0,
    StockCount integer NOT NULL DEFAULT 0, ReferencePrice integer NOT NULL DEFAULT 0,
    ItemComment1 text, ItemComment2 text,
    StartDate date, EndDate date, EntryDate timestamp(0), EditDate timestamp(0));

-- payment control; Class 0 supplier / 1 expense payee, SerialNo = grid column (-1 carried)
CREATE TABLE IF NOT EXISTS T_PayControl (
    Class integer NOT NULL DEFAULT 0, Code integer NOT NULL DEFAULT 0,
    SerialNo integer NOT NULL DEFAULT 0, StockDate date,
    StockPrice integer NOT NULL DEFAULT 0, StockTax integer NOT NULL DEFAULT 0,
    StockAdjust integer NOT NULL DEFAULT 0, AdjustComment text,
    BankPayDate date, BankPayPrice integer NOT NULL DEFAULT 0,
    BankChage integer NOT NULL DEFAULT 0,
    BillPayDate date, BillPayPrice integer NOT NULL DEFAULT 0,
    CashPayDate date, CashPayPrice integer NOT NULL DEFAULT 0,
    OffsetPayDate date, OffsetPayPrice integer NOT NULL DEFAULT 0, OffsetComment text);

-- ---------------------------------------------------------------- year (archive) tables
-- header = StorageKey + every column of the source slip table, same names and order

CREATE TABLE IF NOT EXISTS T_YearSalesSlip (
    StorageKey integer NOT NULL,
    SlipCode text, SalesDate date,
    LimitDate date, RentalStartDate date, RentalEndDate date,
    UserCode text, UserName text,
    ChageMenberCode integer NOT NULL DEFAULT 0, IntroductionMenberCode integer NOT NULL DEFAULT 0,
    SalesmanCode integer NOT NULL DEFAULT 0,
    DetailPrice integer NOT NULL DEFAULT 0, InTaxPrice integer NOT NULL DEFAULT 0,
    TaxOutPrice integer NOT NULL DEFAULT 0, InProcessCost integer NOT NULL DEFAULT 0,
    TaxPrice integer NOT NULL DEFAULT 0, SlipTaxPercent numeric NOT NULL DEFAULT 0,
    SectionSalesPrice1 integer NOT NULL DEFAULT 0, SectionSalesPrice2 integer NOT NULL DEFAULT 0,
    SectionSalesPrice3 integer NOT NULL DEFAULT 0, SectionSalesPrice4 integer NOT NULL DEFAULT 0,
    SectionSalesPrice5 integer NOT NULL DEFAULT 0, SectionSalesPrice6 integer NOT NULL DEFAULT 0,
    SectionSalesPrice7 integer NOT NULL DEFAULT 0, SectionSalesPrice8 integer NOT NULL DEFAULT 0,
    SectionSalesPrice9 integer NOT NULL DEFAULT 0, SectionSalesPrice10 integer NOT NULL DEFAULT 0,
    Memo1 text, Memo2 text, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

CREATE TABLE IF NOT EXISTS T_YearSalesSlipDetail (
    StorageKey integer NOT NULL, SlipCode text, SerialNo integer NOT NULL,
    SectionCode integer NOT NULL DEFAULT 0, TaxClass integer NOT NULL DEFAULT 0,
    SupplierCode integer NOT NULL DEFAULT 0, ItemCode text,
    ItemNumber text, ItemName text, ItemUnit text,
    ItemCost integer NOT NULL DEFAULT 0, ItemCount integer NOT NULL DEFAULT 0,
    ItemPrice integer NOT NULL DEFAULT 0, ItemClass integer NOT NULL DEFAULT 0);

CREATE TABLE IF NOT EXISTS T_YearMoneySlip (
    StorageKey integer NOT NULL,
    SlipCode integer, InDate date, UserCode text, UserName text,
    MoneyTotal integer NOT NULL DEFAULT 0, Memo1 text, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

CREATE TABLE IF NOT EXISTS T_YearMoneyDetails (
    StorageKey integer NOT NULL, SlipCode integer, SerialNo integer NOT NULL,
    MoneyType integer NOT NULL DEFAULT 0, ItemPrice integer NOT NULL DEFAULT 0, ItemNote text);

CREATE TABLE IF NOT EXISTS T_YearSupplierSlip (
    StorageKey integer NOT NULL,
    SlipCode integer, SlipDate date,
    SupplierCode integer NOT NULL DEFAULT 0, SupplierSlipCode text,
    DetailPrice integer NOT NULL DEFAULT 0, InTaxPrice integer NOT NULL DEFAULT 0,
    TaxOutPrice integer NOT NULL DEFAULT 0, TaxPrice integer NOT NULL DEFAULT 0,
    SlipTaxPercent numeric NOT NULL DEFAULT 0, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

CREATE TABLE IF NOT EXISTS T_YearSupplierSlipDetail (
    StorageKey integer NOT NULL, SlipCode integer, SerialNo integer NOT NULL,
    TaxClass integer NOT NULL DEFAULT 0, ItemCode integer NOT NULL DEFAULT 0,
    ItemNumber text, ItemName text, ItemUnit text,
    ItemCost integer NOT NULL DEFAULT 0, ItemCount integer NOT NULL DEFAULT 0,
    ItemComment text, SalesPrice integer NOT NULL DEFAULT 0);

CREATE TABLE IF NOT EXISTS T_YearPaySlip (
    StorageKey integer NOT NULL,
    SlipCode integer, OutDate date,
    SupplierCode integer NOT NULL DEFAULT 0, PayTotal integer NOT NULL DEFAULT 0,
    Memo1 text, WeDemandDate date,
    EntryDate timestamp(0), EditDate timestamp(0), EditUser text, LockUser text);

CREATE TABLE IF NOT EXISTS T_YearPayDetails (
    StorageKey integer NOT NULL, SlipCode integer, SerialNo integer NOT NULL,
    PayType integer NOT NULL DEFAULT 0, ItemPrice integer NOT NULL DEFAULT 0, ItemNote text);

-- ---------------------------------------------------------------- per-computer work tables
-- (names contain "temp"/"process": left out of restore)

CREATE TABLE IF NOT EXISTS T_Process (ComputerName text, ProcessName text);

CREATE TABLE IF NOT EXISTS T_TempLedger (
    ComputerName text, LedgerType integer NOT NULL DEFAULT 0,
    SlipYear integer NOT NULL DEFAULT 0, SlipClass integer NOT NULL DEFAULT 0,
    UserCode text, SlipCode text, SlipDate date, GoodsCode text, ItemName text, ItemUnit text,
    ItemCost integer NOT NULL DEFAULT 0, ItemCount integer NOT NULL DEFAULT 0,
    ItemPrice integer NOT NULL DEFAULT 0, TaxClass integer NOT NULL DEFAULT 0,
    PayPrice integer NOT NULL DEFAULT 0, Memo text, LedgerKey text, ListKey text);

CREATE TABLE IF NOT EXISTS T_TempGage (
    ComputerName text, SerialNo integer, GageName text, GageSize text,
    GageComment text, HouseMark text);

-- search result of frmUserSearch; MemberShip '固定客' (EntryCode 0, TelNo = UserCode) or
-- '新規客' (EntryCode = NewUserCode)
CREATE TABLE IF NOT EXISTS T_TempUserSearch (
    ComputerName text NOT NULL, Code integer NOT NULL,
    CheckMark boolean NOT NULL DEFAULT false, MemberShip text,
    EntryCode integer NOT NULL DEFAULT 0, TelNo text, UserName text, GuidanceSendName text,
    Berthday date, RelationCode integer NOT NULL DEFAULT 0, UserControlCode text,
    ChageMenberName text, IntroductionMenberName text, RelationName text, JobName text,
    MenberComment text, HouseRengeName text, ZipCode text, Address text, AriaCode text,
    PRIMARY KEY (ComputerName, Code));

-- ---------------------------------------------------------------- functions

-- date + n units ('day', 'month', 'year'), e.g. F_AddDate(CrjitStartDate, CrjitCounter, 'month')
CREATE OR REPLACE FUNCTION F_AddDate(date, integer, text) RETURNS date AS
$$ SELECT ($1 + ($2 || ' ' || $3)::interval)::date $$ LANGUAGE sql IMMUTABLE;

-- payment site 0..3 as text (same body as 001 frmUpdate.subFunctionEdit)
CREATE OR REPLACE FUNCTION F_CollectSiteName(integer) RETURNS text AS $$
BEGIN
    IF $1 = 0 THEN
        RETURN '当月';
    ELSEIF $1 = 1 THEN
        RETURN '翌月';
    ELSEIF $1 = 2 THEN
        RETURN '翌々月';
    ELSEIF $1 = 3 THEN
        RETURN '翌々々月';
    ELSE
        RETURN Null;
    END IF;
END; $$ LANGUAGE plpgsql IMMUTABLE;

-- purchase record (買上実績) of a fixed customer: sales before tax of the current and the
-- archived slips (carry-over rows excluded). Q_AllUserList exposes it as column
-- F_GetSalesResult, so a search condition "F_GetSalesResult >= n" works on that view.
CREATE OR REPLACE FUNCTION F_GetSalesResult(text) RETURNS bigint AS $$
    SELECT COALESCE((SELECT Sum(TaxOutPrice) FROM T_SalesSlip WHERE UserCode = $1), 0)
         + COALESCE((SELECT Sum(TaxOutPrice) FROM T_YearSalesSlip
                     WHERE UserCode = $1 AND StorageKey > 0), 0)
$$ LANGUAGE sql STABLE;

-- ---------------------------------------------------------------- views
-- Master lists give the un-based code (clsSearch.fncMasterSearch adds the base again).

CREATE OR REPLACE VIEW Q_HouseList AS
    SELECT MasterCode - 100 AS MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 100 AND 199;
CREATE OR REPLACE VIEW Q_BloodList AS
    SELECT MasterCode - 200 AS MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 200 AND 299;
CREATE OR REPLACE VIEW Q_JobList AS
    SELECT MasterCode - 300 AS MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 300 AND 399;
CREATE OR REPLACE VIEW Q_SectionList AS
    SELECT MasterCode - 400 AS MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 400 AND 499;
CREATE OR REPLACE VIEW Q_EventList AS
    SELECT MasterCode - 500 AS MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 500 AND 599;
CREATE OR REPLACE VIEW Q_UnitList AS
    SELECT MasterCode - 600 AS MasterCode, MasterName FROM T_Master WHERE MasterCode BETWEEN 600 AND 699;

CREATE OR REPLACE VIEW Q_ZipList AS
    SELECT ZipKey, ZipCode, Address1, Address2, Address3,
           COALESCE(Address1, '') || COALESCE(Address2, '') || COALESCE(Address3, '') AS Address,
           SubAddress1, SubAddress2, SubAddress3,
           COALESCE(SubAddress1, '') || COALESCE(SubAddress2, '') || COALESCE(SubAddress3, '') AS SubAddress
    FROM T_ZipNew;

-- one row per fee table; Class = the leading digits of SalesFreeCode (class & count)
CREATE OR REPLACE VIEW Q_SalesFreeList AS
    SELECT to_number(left(SalesFreeCode, length(SalesFreeCode) - length(SalesFreeCount::text)), '99')::integer AS Class,
           Min(SalesFreeName) AS SalesFreeName, Min(EntryDate) AS EntryDate,
           Max(EditDate) AS EditDate, Max(EditUser) AS EditUser
    FROM T_SalesFree
    WHERE length(SalesFreeCode) > length(SalesFreeCount::text)
    GROUP BY 1;

CREATE OR REPLACE VIEW Q_ItemList AS
    SELECT ItemCode, ItemName,
           CASE ItemClass WHEN 0 THEN '商品' ELSE '加工' END AS ItemCalssName,
           CASE ItemStockCheck WHEN 0 THEN 'する' ELSE 'しない' END AS ItemStockCheckName,
           ItemStockSerialNo, ItemUnit,
           CASE GetItemShow WHEN 0 THEN 'する' ELSE 'しない' END AS GetItemShowName,
           CAST(NULL AS text) AS ItemBarcodeSizeName,
           ItemIndex, EntryDate, EditDate, EditUser
    FROM T_Item WHERE ItemCode > 0;

CREATE OR REPLACE VIEW Q_SupplierList AS
    SELECT SupplierCode, SupplierName, ZipCode,
           COALESCE(Address1, '') || COALESCE(Address2, '') AS Address, TelNo, FaxNo,
           DemandDay, CarryOver,
           CASE TaxType WHEN 0 THEN '内訳' WHEN 1 THEN '内訳税率別' ELSE '伝票集計' END AS TaxTypeName,
           CASE TaxRound WHEN 0 THEN '四捨五入' WHEN 1 THEN '切捨て' ELSE '切上げ' END AS TaxRoundName,
           F_CollectSiteName(CollectSite) AS CollectSiteName, CollectDay,
           CASE BankPaidCharge WHEN 1 THEN '当方' ELSE '先方' END AS BankPaidChargeName,
           CASE PromissoryNote WHEN 0 THEN 'なし' ELSE 'あり' END AS PromissoryNoteName,
           EntryDate, EditDate, EditUser
    FROM T_Supplier WHERE SupplierClass = 0;

CREATE OR REPLACE VIEW Q_CostlyList AS
    SELECT SupplierCode AS CostlyCode, SupplierName AS CostlyName, ZipCode,
           COALESCE(Address1, '') || COALESCE(Address2, '') AS Address, TelNo, FaxNo,
           DemandDay, CarryOver,
           CASE TaxType WHEN 0 THEN '内訳' WHEN 1 THEN '内訳税率別' ELSE '伝票集計' END AS TaxTypeName,
           CASE TaxRound WHEN 0 THEN '四捨五入' WHEN 1 THEN '切捨て' ELSE '切上げ' END AS TaxRoundName,
           F_CollectSiteName(CollectSite) AS CollectSiteName, CollectDay,
           CASE BankPaidCharge WHEN 1 THEN '当方' ELSE '先方' END AS BankPaidChargeName,
           CASE PromissoryNote WHEN 0 THEN 'なし' ELSE 'あり' END AS PromissoryNoteName,
           EntryDate, EditDate, EditUser
    FROM T_Supplier WHERE SupplierClass = 1;

CREATE OR REPLACE VIEW Q_MenberList AS
    SELECT MenberCode, MenberName,
           CASE MenberClass WHEN 0 THEN '社員' WHEN 1 THEN 'パート' WHEN 2 THEN '紹介者' ELSE 'その他' END AS MenberClassName,
           MenberZip, COALESCE(MenberAddress1, '') || COALESCE(MenberAddress2, '') AS Address,
           MenberTel, MenberPoketTel, EntryDate, EditDate, EditUser
    FROM T_Menber;

CREATE OR REPLACE VIEW Q_PlanItemList AS
    SELECT PlanCode, PlanName, EntryDate, EditDate, EditUser FROM T_PlanItem;

-- ---------------------------------------------------------------- customer lists

-- UserPrimaryKey = UserCode/UserMenberIndex (callers take the part before "/")
CREATE OR REPLACE VIEW Q_UserList AS
    SELECT u.UserCode || '/' || COALESCE(m.UserMenberIndex, 0) AS UserPrimaryKey,
           m.UserName, m.Berthday, m.RelationCode, r.MasterName AS RelationName,
           m.JobCode, j.MasterName AS JobName, m.MenberComment, m.GroupupYear,
           u.UserControlCode, u.ChageMenberCode, c.MenberName AS ChageMenberName,
           u.IntroductionMenberCode, i.MenberName AS IntroductionMenberName,
           u.HouseRenge AS HouseRengeCode, h.MasterName AS HouseRengeName,
           u.ZipCode, COALESCE(u.Address1, '') || COALESCE(u.Address2, '') AS Address,
           u.UserCode, u.AriaCode, u.Comment, u.GuidanceSendName,
           m.GagePoint, m.GageSize, m.GageComment, m.UserMenberIndex,
           u.EntryDate, u.EditDate, u.EditUser
    FROM T_User u
    LEFT JOIN T_UserMenber m ON m.UserCode = u.UserCode
    LEFT JOIN T_Master r ON r.MasterCode = 200 + m.RelationCode AND m.RelationCode > 0
    LEFT JOIN T_Master j ON j.MasterCode = 300 + m.JobCode AND m.JobCode > 0
    LEFT JOIN T_Master h ON h.MasterCode = 100 + u.HouseRenge AND u.HouseRenge > 0
    LEFT JOIN T_Menber c ON c.MenberCode = u.ChageMenberCode
    LEFT JOIN T_Menber i ON i.MenberCode = u.IntroductionMenberCode;

-- UserPrimaryKey = UserControlCode/NewUserCode/UserMenberIndex
CREATE OR REPLACE VIEW Q_NewUserList AS
    SELECT COALESCE(n.UserControlCode, '') || '/' || n.NewUserCode || '/' || COALESCE(m.UserMenberIndex, 0) AS UserPrimaryKey,
           n.NewUserCode, n.TelNo,
           m.UserName, m.GroupupYear, m.Berthday, m.RelationCode, r.MasterName AS RelationName,
           m.JobCode, j.MasterName AS JobName, m.MenberComment,
           n.UserControlCode, n.ChageMenberCode, c.MenberName AS ChageMenberName,
           n.IntroductionMenberCode, i.MenberName AS IntroductionMenberName,
           n.HouseRenge AS HouseRengeCode, h.MasterName AS HouseRengeName,
           n.ZipCode, COALESCE(n.Address1, '') || COALESCE(n.Address2, '') AS Address,
           n.AriaCode, n.Comment, n.GuidanceSendName,
           m.GagePoint, m.GageSize, m.GageComment, m.UserMenberIndex,
           n.EntryDate, n.EditDate, n.EditUser
    FROM T_NewUser n
    LEFT JOIN T_NewUserMenber m ON m.NewUserCode = n.NewUserCode
    LEFT JOIN T_Master r ON r.MasterCode = 200 + m.RelationCode AND m.RelationCode > 0
    LEFT JOIN T_Master j ON j.MasterCode = 300 + m.JobCode AND m.JobCode > 0
    LEFT JOIN T_Master h ON h.MasterCode = 100 + n.HouseRenge AND n.HouseRenge > 0
    LEFT JOIN T_Menber c ON c.MenberCode = n.ChageMenberCode
    LEFT JOIN T_Menber i ON i.MenberCode = n.IntroductionMenberCode;

-- both lists; UserPrimary 固/UserCode or 新/NewUserCode (frmList). The extra columns are the
-- fields of the customer search (frmUserSearch.strSearchField).
CREATE OR REPLACE VIEW Q_AllUserList AS
    SELECT '固/' || q.UserCode AS UserPrimary, '固定客' AS MemberShip, 0 AS EntryCode,
           q.UserName, q.Berthday, q.RelationCode, q.RelationName, q.JobCode, q.JobName,
           q.MenberComment, q.UserControlCode, q.ChageMenberCode, q.ChageMenberName,
           q.IntroductionMenberCode, q.IntroductionMenberName, q.HouseRengeCode, q.HouseRengeName,
           q.ZipCode, q.Address, q.UserCode AS TelNo, q.AriaCode, q.Comment,
           q.EntryDate, q.EditDate, q.EditUser,
           q.UserCode, 0 AS NewUserCode, q.UserMenberIndex, q.GroupupYear, q.GuidanceSendName,
           u.HouseRenge, u.Check1, u.Check2, u.Check3,
           GREATEST(u.SalesYear1, u.SalesYear2, u.SalesYear3) AS HotSalesYear,
           F_GetSalesResult(q.UserCode) AS F_GetSalesResult
    FROM Q_UserList q JOIN T_User u ON u.UserCode = q.UserCode
    UNION ALL
    SELECT '新/' || q.NewUserCode, '新規客', q.NewUserCode,
           q.UserName, q.Berthday, q.RelationCode, q.RelationName, q.JobCode, q.JobName,
           q.MenberComment, q.UserControlCode, q.ChageMenberCode, q.ChageMenberName,
           q.IntroductionMenberCode, q.IntroductionMenberName, q.HouseRengeCode, q.HouseRengeName,
           q.ZipCode, q.Address, q.TelNo, q.AriaCode, q.Comment,
           q.EntryDate, q.EditDate, q.EditUser,
           CAST(NULL AS text), q.NewUserCode, q.UserMenberIndex, q.GroupupYear, q.GuidanceSendName,
           n.HouseRenge, n.Check1, n.Check2, n.Check3, 0, CAST(0 AS bigint)
    FROM Q_NewUserList q JOIN T_NewUser n ON n.NewUserCode = q.NewUserCode;

-- prospects for staff assignment: representative (member 0) and target (member 1)
CREATE OR REPLACE VIEW Q_NewUserMenberSetList AS
    SELECT n.NewUserCode, n.TelNo, t.UserName AS TopUserName, x.UserName AS NextUserName,
           n.UserControlCode, c.MenberName AS ChageMenberName,
           i.MenberName AS IntroductionMenberName,
           n.HouseRenge AS HouseRengeCode, h.MasterName AS HouseRengeName,
           n.ZipCode, COALESCE(n.Address1, '') || COALESCE(n.Address2, '') AS Address
    FROM T_NewUser n
    LEFT JOIN T_NewUserMenber t ON t.NewUserCode = n.NewUserCode AND t.UserMenberIndex = 0
    LEFT JOIN T_NewUserMenber x ON x.NewUserCode = n.NewUserCode AND x.UserMenberIndex = 1
    LEFT JOIN T_Master h ON h.MasterCode = 100 + n.HouseRenge AND n.HouseRenge > 0
    LEFT JOIN T_Menber c ON c.MenberCode = n.ChageMenberCode
    LEFT JOIN T_Menber i ON i.MenberCode = n.IntroductionMenberCode;

-- the calling computer's search result (the login name is the lower-case computer name)
CREATE OR REPLACE VIEW Q_UserSearchList AS
    SELECT Code, CheckMark, MemberShip, EntryCode, UserName, GuidanceSendName, Berthday,
           CAST(extract(month FROM Berthday) AS integer) AS BerthdayMnth,
           CAST(extract(year FROM age(current_date, Berthday)) AS integer) AS MyAge,
           CAST(to_number(to_char(Berthday, 'MM'), '99') AS integer) AS BerthdayMonth,
           RelationName, RelationCode, JobName, MenberComment, UserControlCode,
           ChageMenberName, IntroductionMenberName, HouseRengeName, ZipCode, Address,
           TelNo, AriaCode
    FROM T_TempUserSearch WHERE ComputerName = current_user;

-- ---------------------------------------------------------------- slip lists

CREATE OR REPLACE VIEW Q_SalesSlipList AS
    SELECT s.*, s.TaxOutPrice + s.TaxPrice AS TaxInPrice,
           c.MenberName AS ChageMenberName, i.MenberName AS IntroductionMenberName,
           m.MenberName AS SalesmanName
    FROM T_SalesSlip s
    LEFT JOIN T_Menber c ON c.MenberCode = s.ChageMenberCode
    LEFT JOIN T_Menber i ON i.MenberCode = s.IntroductionMenberCode
    LEFT JOIN T_Menber m ON m.MenberCode = s.SalesmanCode;

CREATE OR REPLACE VIEW Q_SupplierSlipList AS
    SELECT s.SlipCode, s.SlipDate, s.SupplierCode, p.SupplierName, s.DetailPrice,
           s.TaxOutPrice, s.TaxOutPrice + s.TaxPrice AS TaxInPrice, s.WeDemandDate,
           s.SupplierSlipCode, s.EntryDate, s.EditDate, s.EditUser
    FROM T_SupplierSlip s LEFT JOIN T_Supplier p ON p.SupplierCode = s.SupplierCode;

CREATE OR REPLACE VIEW Q_MoneyList AS
    SELECT s.SlipCode, s.InDate, s.UserCode, s.UserName, s.Memo1,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 0), 0) AS Money1,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 1), 0) AS Money2,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 2), 0) AS Money3,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 3), 0) AS Money4,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 4), 0) AS Money5,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 5), 0) AS Money6,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 6), 0) AS Money7,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 7), 0) AS Money8,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 8), 0) AS Money9,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.MoneyType = 9), 0) AS Money10,
           s.MoneyTotal, s.WeDemandDate, s.EntryDate, s.EditDate, s.EditUser
    FROM T_MoneySlip s LEFT JOIN T_MoneyDetails d ON d.SlipCode = s.SlipCode
    GROUP BY s.SlipCode;

CREATE OR REPLACE VIEW Q_PayList AS
    SELECT s.SlipCode, s.OutDate, s.SupplierCode, p.SupplierName,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 10), 0) AS Pay1,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 11), 0) AS Pay2,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 12), 0) AS Pay3,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 13), 0) AS Pay4,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 14), 0) AS Pay5,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 15), 0) AS Pay6,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 16), 0) AS Pay7,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 17), 0) AS Pay8,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 18), 0) AS Pay9,
           COALESCE(Sum(d.ItemPrice) FILTER (WHERE d.PayType = 19), 0) AS Pay10,
           s.PayTotal, s.Memo1, s.WeDemandDate, s.EntryDate, s.EditDate, s.EditUser
    FROM T_PaySlip s
    LEFT JOIN T_PayDetails d ON d.SlipCode = s.SlipCode
    LEFT JOIN T_Supplier p ON p.SupplierCode = s.SupplierCode
    GROUP BY s.SlipCode, p.SupplierName;

-- ---------------------------------------------------------------- ledgers

CREATE OR REPLACE VIEW Q_SalesLedger AS
    -- goods lines
    SELECT '0-1-' || s.SlipCode AS LedgerKey,
           to_char(s.SalesDate, 'YYYY/MM/DD') || '-1-0-' || lpad(s.SlipCode, 12, '0') || '-1-' || lpad(d.SerialNo::text, 5, '0') AS ListKey,
           0 AS SlipYear, 1 AS SlipClass, s.UserCode, s.UserName, s.SlipCode, s.SalesDate AS SlipDate,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END AS GoodsCode,
           d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemPrice AS StockPrice,
           s.TaxOutPrice + s.TaxPrice AS SlipPrice, 0 AS PayPrice, d.TaxClass,
           s.Memo1 AS ItemComment, d.SupplierCode
    FROM T_SalesSlip s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode
    UNION ALL -- tax line (tax outside the prices)
    SELECT '0-2-' || s.SlipCode,
           to_char(s.SalesDate, 'YYYY/MM/DD') || '-1-0-' || lpad(s.SlipCode, 12, '0') || '-2-00000',
           0, 2, s.UserCode, s.UserName, s.SlipCode, s.SalesDate, NULL, '消費税', NULL, 0, 0,
           s.TaxOutPrice + s.TaxPrice - s.DetailPrice, s.TaxOutPrice + s.TaxPrice, 0, 0, NULL, 0
    FROM T_SalesSlip s WHERE s.TaxOutPrice + s.TaxPrice - s.DetailPrice <> 0
    UNION ALL -- receipts
    SELECT '0-3-' || s.SlipCode,
           to_char(s.InDate, 'YYYY/MM/DD') || '-3-0-' || lpad(s.SlipCode::text, 12, '0') || '-3-' || lpad(d.SerialNo::text, 5, '0'),
           0, 3, s.UserCode, s.UserName, s.SlipCode::text, s.InDate, NULL, c.ClassName, NULL, 0, 0,
           0, s.MoneyTotal, d.ItemPrice, 0, d.ItemNote, 0
    FROM T_MoneySlip s JOIN T_MoneyDetails d ON d.SlipCode = s.SlipCode
    LEFT JOIN T_ClassItem c ON c.ClassCode = d.MoneyType
    UNION ALL -- archived goods lines (incl. carry-over rows)
    SELECT '1-1-' || s.StorageKey,
           to_char(s.SalesDate, 'YYYY/MM/DD') || '-1-1-' || to_char(s.StorageKey, 'FM000000000000') || '-1-' || lpad(d.SerialNo::text, 5, '0'),
           1, 1, s.UserCode, s.UserName, s.SlipCode, s.SalesDate,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END,
           d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemPrice,
           s.TaxOutPrice + s.TaxPrice, 0, d.TaxClass, s.Memo1, d.SupplierCode
    FROM T_YearSalesSlip s JOIN T_YearSalesSlipDetail d ON d.StorageKey = s.StorageKey
    UNION ALL -- archived tax lines
    SELECT '1-2-' || s.StorageKey,
           to_char(s.SalesDate, 'YYYY/MM/DD') || '-1-1-' || to_char(s.StorageKey, 'FM000000000000') || '-2-00000',
           1, 2, s.UserCode, s.UserName, s.SlipCode, s.SalesDate, NULL, '消費税', NULL, 0, 0,
           s.TaxOutPrice + s.TaxPrice - s.DetailPrice, s.TaxOutPrice + s.TaxPrice, 0, 0, NULL, 0
    FROM T_YearSalesSlip s WHERE s.TaxOutPrice + s.TaxPrice - s.DetailPrice <> 0
    UNION ALL -- archived receipts
    SELECT '1-3-' || s.StorageKey,
           to_char(s.InDate, 'YYYY/MM/DD') || '-3-1-' || to_char(s.StorageKey, 'FM000000000000') || '-3-' || lpad(d.SerialNo::text, 5, '0'),
           1, 3, s.UserCode, s.UserName, s.SlipCode::text, s.InDate, NULL, c.ClassName, NULL, 0, 0,
           0, s.MoneyTotal, d.ItemPrice, 0, d.ItemNote, 0
    FROM T_YearMoneySlip s JOIN T_YearMoneyDetails d ON d.StorageKey = s.StorageKey
    LEFT JOIN T_ClassItem c ON c.ClassCode = d.MoneyType;

CREATE OR REPLACE VIEW Q_StockLedger AS
    SELECT '0-1-' || s.SlipCode AS LedgerKey,
           to_char(s.SlipDate, 'YYYY/MM/DD') || '-1-0-' || lpad(s.SlipCode::text, 12, '0') || '-1-' || lpad(d.SerialNo::text, 5, '0') AS ListKey,
           0 AS SlipYear, 1 AS SlipClass, s.SupplierCode, s.SlipCode::text AS SlipCode, s.SlipDate,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode::text ELSE d.ItemCode || '-' || d.ItemNumber END AS GoodsCode,
           d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemCost * d.ItemCount AS StockPrice,
           s.TaxOutPrice + s.TaxPrice AS SlipPrice, 0 AS PayPrice, d.TaxClass,
           d.ItemComment, s.SupplierSlipCode
    FROM T_SupplierSlip s JOIN T_SupplierSlipDetail d ON d.SlipCode = s.SlipCode
    UNION ALL
    SELECT '0-2-' || s.SlipCode,
           to_char(s.SlipDate, 'YYYY/MM/DD') || '-1-0-' || lpad(s.SlipCode::text, 12, '0') || '-2-00000',
           0, 2, s.SupplierCode, s.SlipCode::text, s.SlipDate, NULL, '消費税', NULL, 0, 0,
           s.TaxOutPrice + s.TaxPrice - s.DetailPrice, s.TaxOutPrice + s.TaxPrice, 0, 0, NULL,
           s.SupplierSlipCode
    FROM T_SupplierSlip s WHERE s.TaxOutPrice + s.TaxPrice - s.DetailPrice <> 0
    UNION ALL
    SELECT '0-3-' || s.SlipCode,
           to_char(s.OutDate, 'YYYY/MM/DD') || '-3-0-' || lpad(s.SlipCode::text, 12, '0') || '-3-' || lpad(d.SerialNo::text, 5, '0'),
           0, 3, s.SupplierCode, s.SlipCode::text, s.OutDate, NULL, c.ClassName, NULL, 0, 0,
           0, s.PayTotal, d.ItemPrice, 0, d.ItemNote, NULL
    FROM T_PaySlip s JOIN T_PayDetails d ON d.SlipCode = s.SlipCode
    LEFT JOIN T_ClassItem c ON c.ClassCode = d.PayType
    UNION ALL
    SELECT '1-1-' || s.StorageKey,
           to_char(s.SlipDate, 'YYYY/MM/DD') || '-1-1-' || to_char(s.StorageKey, 'FM000000000000') || '-1-' || lpad(d.SerialNo::text, 5, '0'),
           1, 1, s.SupplierCode, s.SlipCode::text, s.SlipDate,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode::text ELSE d.ItemCode || '-' || d.ItemNumber END,
           d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemCost * d.ItemCount,
           s.TaxOutPrice + s.TaxPrice, 0, d.TaxClass, d.ItemComment, s.SupplierSlipCode
    FROM T_YearSupplierSlip s JOIN T_YearSupplierSlipDetail d ON d.StorageKey = s.StorageKey
    UNION ALL
    SELECT '1-2-' || s.StorageKey,
           to_char(s.SlipDate, 'YYYY/MM/DD') || '-1-1-' || to_char(s.StorageKey, 'FM000000000000') || '-2-00000',
           1, 2, s.SupplierCode, s.SlipCode::text, s.SlipDate, NULL, '消費税', NULL, 0, 0,
           s.TaxOutPrice + s.TaxPrice - s.DetailPrice, s.TaxOutPrice + s.TaxPrice, 0, 0, NULL,
           s.SupplierSlipCode
    FROM T_YearSupplierSlip s WHERE s.TaxOutPrice + s.TaxPrice - s.DetailPrice <> 0
    UNION ALL
    SELECT '1-3-' || s.StorageKey,
           to_char(s.OutDate, 'YYYY/MM/DD') || '-3-1-' || to_char(s.StorageKey, 'FM000000000000') || '-3-' || lpad(d.SerialNo::text, 5, '0'),
           1, 3, s.SupplierCode, s.SlipCode::text, s.OutDate, NULL, c.ClassName, NULL, 0, 0,
           0, s.PayTotal, d.ItemPrice, 0, d.ItemNote, NULL
    FROM T_YearPaySlip s JOIN T_YearPayDetails d ON d.StorageKey = s.StorageKey
    LEFT JOIN T_ClassItem c ON c.ClassCode = d.PayType;

-- year-end sums of the current period: the carried balance (dated 1900/01/01), sales / purchases
-- and receipts / payments; new CarryOver = Sum(CarryOver + price + tax - paid)
CREATE OR REPLACE VIEW Q_SalesFinish AS
    SELECT UserCode, DATE '1900-01-01' AS SalesDate, CarryOver, 0 AS SalesPrice, 0 AS SalesTax, 0 AS MoneyTotal
    FROM T_User
    UNION ALL
    SELECT UserCode, SalesDate, 0, TaxOutPrice, TaxPrice, 0 FROM T_SalesSlip
    UNION ALL
    SELECT UserCode, InDate, 0, 0, 0, MoneyTotal FROM T_MoneySlip;

CREATE OR REPLACE VIEW Q_StockFinish AS
    SELECT SupplierCode, DATE '1900-01-01' AS StockDate, CarryOver, 0 AS StockPrice, 0 AS StockTax, 0 AS PayTotal
    FROM T_Supplier
    UNION ALL
    SELECT SupplierCode, SlipDate, 0, TaxOutPrice, TaxPrice, 0 FROM T_SupplierSlip
    UNION ALL
    SELECT SupplierCode, OutDate, 0, 0, 0, PayTotal FROM T_PaySlip;

-- ---------------------------------------------------------------- goods / stock

-- sold goods lines (販売商品一覧); ListKey 0-SlipCode-SerialNo (current) or
-- 1-StorageKey-SerialNo (archive)
CREATE OR REPLACE VIEW Q_SalesItemList AS
    SELECT '0-' || s.SlipCode || '-' || d.SerialNo AS ListKey, s.SlipCode, s.SalesDate AS SlipDate,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END AS GoodsCode,
           d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemPrice, s.UserCode, s.UserName
    FROM T_SalesSlip s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode
    WHERE COALESCE(d.ItemGroup, '') <> 'S'
    UNION ALL
    SELECT '1-' || s.StorageKey || '-' || d.SerialNo, s.SlipCode, s.SalesDate,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END,
           d.ItemName, d.ItemUnit, d.ItemCost, d.ItemCount, d.ItemPrice, s.UserCode, s.UserName
    FROM T_YearSalesSlip s JOIN T_YearSalesSlipDetail d ON d.StorageKey = s.StorageKey
    WHERE s.StorageKey > 0 AND (d.SectionCode <> 0 OR d.ItemPrice <> 0);

CREATE OR REPLACE VIEW Q_StockedSlipList AS
    SELECT s.SlipCode, s.StockItemDate, s.SupplierCode, p.SupplierName,
           CASE WHEN s.ItemNumber IS NULL THEN s.ItemCode::text ELSE s.ItemCode || '-' || s.ItemNumber END AS GoodsCode,
           s.ItemName, s.ItemUnit, s.ItemCount, s.ItemCost, s.SalesPrice,
           s.ItemComment1 AS Comment1, s.ItemComment2 AS Comment2,
           s.EntryDate, s.EditDate, s.EditUser
    FROM T_StockedSlip s LEFT JOIN T_Supplier p ON p.SupplierCode = s.SupplierCode;

-- stock movements of stock-checked items (T_Item.ItemStockCheck = 0): carried stock
-- (GrobalSlipCode 0-..), purchases (1-..) and sales (2-..) of the current period
CREATE OR REPLACE VIEW Q_StockedList AS
    SELECT '0-' || s.SlipCode AS GrobalSlipCode, s.SlipCode, s.StockItemDate AS SlipDate,
           CAST(NULL AS text) AS UserCode, CAST(NULL AS text) AS UserName,
           q.GoodsCode, s.ItemName AS GoodsName, s.ItemUnit, s.SupplierCode, q.SupplierName,
           s.ItemCount AS StockCount, s.ItemCost AS StockCost, s.ItemCount * s.ItemCost AS StockPrice,
           0 AS OrderCount, 0 AS OrderCost, 0 AS OrderPrice,
           0 AS SalseCount, 0 AS SalesCost, 0 AS SalesPrice
    FROM T_StockedSlip s JOIN Q_StockedSlipList q ON q.SlipCode = s.SlipCode
    UNION ALL
    SELECT '1-' || s.SlipCode || '-' || d.SerialNo, s.SlipCode, s.SlipDate, NULL, NULL,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode::text ELSE d.ItemCode || '-' || d.ItemNumber END,
           d.ItemName, d.ItemUnit, s.SupplierCode, p.SupplierName, 0, 0, 0,
           d.ItemCount, d.ItemCost, d.ItemCount * d.ItemCost, 0, 0, 0
    FROM T_SupplierSlip s JOIN T_SupplierSlipDetail d ON d.SlipCode = s.SlipCode
    JOIN T_Item t ON t.ItemCode = d.ItemCode AND t.ItemStockCheck = 0
    LEFT JOIN T_Supplier p ON p.SupplierCode = s.SupplierCode
    UNION ALL
    SELECT '2-' || s.SlipCode || '-' || d.SerialNo,
           CASE WHEN s.SlipCode ~ '^[0-9]{1,9}$' THEN s.SlipCode::integer END,
           s.SalesDate, s.UserCode, s.UserName,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END,
           d.ItemName, d.ItemUnit, d.SupplierCode, p.SupplierName, 0, 0, 0, 0, 0, 0,
           d.ItemCount, d.ItemCost, d.ItemPrice
    FROM T_SalesSlip s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode
    JOIN T_Item t ON t.ItemCode::text = d.ItemCode AND t.ItemStockCheck = 0
    LEFT JOIN T_Supplier p ON p.SupplierCode = d.SupplierCode
    WHERE COALESCE(d.ItemGroup, '') <> 'S';

-- goods numbers on hand (carried stock or bought this period)
CREATE OR REPLACE VIEW Q_GoodsCodeList AS
    SELECT GoodsCode, Min(GoodsName) AS ItemName FROM Q_StockedList
    WHERE GrobalSlipCode NOT LIKE '2-%' GROUP BY GoodsCode;

-- goods numbers for rental: goods on hand and goods already rented out
CREATE OR REPLACE VIEW Q_RentalGoodsCodeList AS
    SELECT GoodsCode, Min(ItemName) AS ItemName FROM (
        SELECT GoodsCode, ItemName FROM Q_GoodsCodeList
        UNION ALL
        SELECT CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END,
               d.ItemName
        FROM T_SalesSlip s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode
        WHERE s.RentalStartDate IS NOT NULL AND COALESCE(d.ItemGroup, '') <> 'S') g
    GROUP BY GoodsCode;

-- rental reservations: lines of slips with a rental period
CREATE OR REPLACE VIEW Q_RentalLedger AS
    SELECT s.SlipCode || '-' || d.SerialNo AS Key, s.SlipCode, s.SalesDate,
           s.RentalStartDate, s.RentalEndDate, s.UserCode, s.UserName,
           CASE WHEN d.ItemNumber IS NULL THEN d.ItemCode ELSE d.ItemCode || '-' || d.ItemNumber END AS GoodsCode,
           d.ItemName, d.ItemUnit, d.ItemCount, d.ItemCost, d.ItemPrice AS SalesPrice,
           to_char(s.RentalStartDate, 'MM/DD') || '-' || COALESCE(to_char(s.RentalEndDate, 'MM/DD'), '') AS Schedule
    FROM T_SalesSlip s JOIN T_SalesSlipDetail d ON d.SlipCode = s.SlipCode
    WHERE s.RentalStartDate IS NOT NULL AND COALESCE(d.ItemGroup, '') <> 'S';

CREATE OR REPLACE VIEW Q_TanaoroshiList AS
    SELECT t.GoodsCode, t.SlipDate, t.GoodsName, t.SupplierCode, p.SupplierName,
           t.ItemCost, t.ReferencePrice, t.CarryCount, t.InCount, t.OutCount,
           t.AdjustCount1, t.AdjustCount2, t.AdjustCount3, t.AdjustCount4,
           t.StockCount, t.StockCount * t.ItemCost AS StockPrice,
           t.ItemComment1 AS Comment1, t.ItemComment2 AS Comment2,
           t.ItemComment1, t.ItemComment2, t.StartDate, t.EndDate
    FROM T_Tanaoroshi t LEFT JOIN T_Supplier p ON p.SupplierCode = t.SupplierCode
    WHERE t.SlipClass = 3;

CREATE OR REPLACE VIEW Q_TanaoroshiDitails AS
    SELECT t.GoodsCode || '-' || t.SlipClass || '-' || COALESCE(t.SlipCode, '') AS GrobalKey,
           t.SlipCode, t.SlipDate, t.GoodsCode, t.GoodsName, t.SupplierCode, p.SupplierName,
           t.ItemCost, t.ReferencePrice, t.CarryCount, t.InCount, t.OutCount,
           t.UserCode, t.UserName, t.SlipClass
    FROM T_Tanaoroshi t LEFT JOIN T_Supplier p ON p.SupplierCode = t.SupplierCode
    WHERE t.SlipClass <> 3;

-- ---------------------------------------------------------------- rows needed before the first start
-- (T_Company is not filled here: the first start inserts its placeholder row itself)

-- gauge sets: 15 names of 10 characters each; Input '1' = slot used; Class '0' = plain size
INSERT INTO T_GageEnviron
SELECT '着物',
       rpad('身丈', 10) || rpad('裄', 10) || rpad('袖丈', 10) || rpad('袖幅', 10) || rpad('肩幅', 10) ||
       rpad('前幅', 10) || rpad('後幅', 10) || rpad('衽幅', 10) || rpad('抱幅', 10) || rpad('衿肩明', 10) ||
       rpad('繰越', 10) || rpad('褄下', 10) || rpad('袖付', 10) || rpad('身八口', 10) || rpad('袖丸み', 10),
       repeat('1', 15), repeat('0', 15),
       '長襦袢',
       rpad('身丈', 10) || rpad('裄', 10) || rpad('袖丈', 10) || rpad('袖幅', 10) || rpad('肩幅', 10) ||
       rpad('前幅', 10) || rpad('後幅', 10) || rpad('衿肩明', 10) || rpad('繰越', 10) || rpad('袖付', 10) ||
       rpad('身八口', 10) || repeat(' ', 40),
       repeat('1', 11) || repeat('0', 4), repeat('0', 15),
       '羽織',
       rpad('身丈', 10) || rpad('裄', 10) || rpad('袖丈', 10) || rpad('袖幅', 10) || rpad('肩幅', 10) ||
       rpad('前幅', 10) || rpad('後幅', 10) || rpad('衿肩明', 10) || rpad('繰越', 10) || rpad('袖付', 10) ||
       rpad('マチ', 10) || repeat(' ', 40),
       repeat('1', 11) || repeat('0', 4), repeat('0', 15),
       '体型',
       rpad('身長', 10) || rpad('体重', 10) || rpad('胸囲', 10) || rpad('胴囲', 10) || rpad('腰囲', 10) ||
       rpad('足袋', 10) || repeat(' ', 90),
       repeat('1', 6) || repeat('0', 9), repeat('0', 15)
WHERE NOT EXISTS (SELECT 1 FROM T_GageEnviron);

INSERT INTO T_ClassItem (ClassCode, ClassName) VALUES
    (0, '現金'), (1, '振込'), (2, 'クレジット'), (3, '手形'), (4, '小切手'),
    (5, '値引'), (6, '相殺'), (7, 'その他'), (8, NULL), (9, NULL),
    (10, '現金'), (11, '振込'), (12, '手形'), (13, '小切手'), (14, '値引'),
    (15, '相殺'), (16, '振込手数料'), (17, 'その他'), (18, NULL), (19, NULL)
ON CONFLICT (ClassCode) DO NOTHING;

INSERT INTO T_Master (MasterCode, MasterName) SELECT * FROM (VALUES
    (101, '持家'), (102, '借家'), (103, 'マンション'), (104, 'その他'),
    (201, '本人'), (202, '夫'), (203, '妻'), (204, '長男'), (205, '次男'), (206, '長女'),
    (207, '次女'), (208, '父'), (209, '母'), (210, 'その他'),
    (301, '会社員'), (302, '公務員'), (303, '自営業'), (304, '主婦'), (305, '学生'), (306, 'その他'),
    (401, '呉服'), (402, '帯'), (403, '和装小物'), (404, '加工'), (405, 'レンタル'), (406, 'その他'),
    (501, '展示会'), (502, '店頭'),
    (601, '反'), (602, '本'), (603, '枚'), (604, '点'), (605, '個'), (606, '式')) v
WHERE NOT EXISTS (SELECT 1 FROM T_Master);

INSERT INTO T_TaxCalender (StartDate, EndDate, TaxPercent) SELECT * FROM (VALUES
    (DATE '1989-04-01', DATE '1997-03-31', 0.03),
    (DATE '1997-04-01', DATE '2014-03-31', 0.05),
    (DATE '2014-04-01', DATE '2019-09-30', 0.08),
    (DATE '2019-10-01', DATE '2099-12-31', 0.10)) v
WHERE NOT EXISTS (SELECT 1 FROM T_TaxCalender);

-- 500 free item places as the 8.5.0.0 update lays them out: ItemCode -(100000 - n), ItemIndex n + 1
INSERT INTO T_Item (ItemCode, ItemIndex)
SELECT -(100000 - n), n + 1 FROM generate_series(0, 499) n
WHERE NOT EXISTS (SELECT 1 FROM T_Item);
