' Looks up records by code in a PostgreSQL database through Npgsql and copies the matching row
' into a structure the caller passes ByRef. Plan lookups copy every matching row. Each structure
' has a blnStatus flag: it is True when the last lookup found nothing (or, for zip codes, found
' several rows) and False after a usable hit. Each search first checks whether blnStatus is False
' and the stored code equals the requested one; if so, it skips the query and returns the stored
' status. Queries run through pglCursorOpen on the shared connection Cnn. They are built by
' concatenating the code into the SQL, and text codes pass through fncDatabaseString first.
Option Strict Off
Option Explicit On 

Imports Npgsql
''' <summary>
''' Option Strict Off lets Object values from DataRow items be assigned straight to Short, Integer
''' and Boolean fields. These conversions happen at run time and throw if a column holds DBNull or a
''' value out of range for the field.
''' </summary>
Public Class clsSearch
    ''' <summary>
    ''' Filled by fncZipSearch. strZipCode is both a result and the key that the next call compares
    ''' against.
    ''' </summary>
    Public Structure usrZipTag
        Dim blnStatus As Boolean
        Dim strZipCode As String
        Dim strAddress As String
        ''' <summary>
        ''' Every Initialize sets blnStatus True so that the next search queries. A structure never
        ''' initialized keeps the Boolean default False. With numeric keys, that default can match
        ''' as a stored hit: for example, an uninitialized usrMasterTag asked for code 0 skips the
        ''' query entirely.
        ''' </summary>
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    ''' <summary>
    ''' Filled by fncMasterSearch. shtMasterCode holds the code with its caption offset removed,
    ''' matching what callers pass in.
    ''' </summary>
    Public Structure usrMasterTag
        Dim blnStatus As Boolean
        Dim shtMasterCode As Short
        Dim strMasterName As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    Public Structure usrMenberTag
        Dim blnStatus As Boolean
        Dim intMenberCode As Integer
        Dim strMenberName As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    ''' <summary>
    ''' Same shape as usrMasterTag, but filled from Q_UnitList by fncUnitSearch, where no offset is
    ''' applied.
    ''' </summary>
    Public Structure usrUnitTag
        Dim blnStatus As Boolean
        Dim shtMasterCode As Short
        Dim strMasterName As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    ''' <summary>
    ''' Mirrors the T_Supplier columns read by fncSupplierSearch. Only intSupplierCode serves as the
    ''' key for the stored-result check.
    ''' </summary>
    Public Structure usrSupplierTag
        Dim blnStatus As Boolean
        Dim intSupplierCode As Integer
        Dim strSupplierName As String
        Dim strZipCode As String
        Dim strAddress1 As String
        Dim strAddress2 As String
        Dim strTelNo As String
        Dim strFaxNo As String

        Dim shtDemandDay As Short
        Dim shtTaxType As Short
        Dim shtTaxRound As Short
        Dim intCarryOver As Integer
        Dim shtCollectSite As Short
        Dim shtCollectDay As Short
        Dim shtBankPaidCharge As Short
        Dim shtPromissoryNote As Short
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    ''' <summary>
    ''' Filled by fncItemSearch. intItemCode is compared against the string code passed to the next
    ''' call.
    ''' </summary>
    Public Structure usrItemTag
        Dim blnStatus As Boolean
        Dim intItemCode As Integer
        Dim strItemName As String
        Dim shtItemClass As Short
        Dim shtItemSerialNo As Short
        Dim shtItemStockCheck As Short   '在庫チェック
        Dim intItemStockSerialNo As Integer   '在庫用品番号
        Dim strItemUnit As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    Public Structure usrUserTag
        Dim blnStatus As Boolean
        Dim strUserCode As String
        Dim strUserName As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    Public Structure usrNewUserTag
        Dim blnStatus As Boolean
        Dim strUserControlCode As String
        Dim strUserName As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure
    ''' <summary>
    ''' Holds one plan and its detail rows as parallel arrays: index i of every array describes the
    ''' i-th detail row, in SerialNo order.
    ''' </summary>
    Public Structure usrPlanItemTag
        Dim blnStatus As Boolean
        Dim strPlanCode As String
        Dim strPlanName As String
        Dim strSectionName() As String
        Dim shtTaxClass() As Short
        Dim shtSupplierCode() As Short
        Dim strSupplierName() As String
        Dim shtItemCode() As Short
        Dim strItemNumber() As String
        Dim strItemName() As String
        Dim strItemUnit() As String
        Dim intItemCost() As Integer
        Dim intItemCount() As Integer
        Dim intItemPrice() As Integer
        Dim shtItemClass() As Short

        ''' <summary>
        ''' Sizes each array to cgintMaxRentalRow slots (indices 0 to cgintMaxRentalRow - 1).
        ''' fncPlanItemSearch writes into these arrays without resizing them, and its Array.Clear
        ''' needs shtItemCode to exist, so this call must come first.
        ''' </summary>
        Public Sub Initialize()
            blnStatus = True
            ReDim strSectionName(cgintMaxRentalRow - 1)
            ReDim shtTaxClass(cgintMaxRentalRow - 1)
            ReDim shtSupplierCode(cgintMaxRentalRow - 1)
            ReDim strSupplierName(cgintMaxRentalRow - 1)
            ReDim shtItemCode(cgintMaxRentalRow - 1)
            ReDim strItemNumber(cgintMaxRentalRow - 1)
            ReDim strItemName(cgintMaxRentalRow - 1)
            ReDim strItemUnit(cgintMaxRentalRow - 1)
            ReDim intItemCost(cgintMaxRentalRow - 1)
            ReDim intItemCount(cgintMaxRentalRow - 1)
            ReDim intItemPrice(cgintMaxRentalRow - 1)
            ReDim shtItemClass(cgintMaxRentalRow - 1)
        End Sub
    End Structure
    Public Structure usrGoodsCodeTag
        Dim blnStatus As Boolean
        Dim strGoodsCode As String
        Dim strGoodsName As String
        Public Sub Initialize()
            blnStatus = True
        End Sub
    End Structure

    ''' <summary>
    ''' Returns -1 when blnStatus ends True and 0 when it ends False, because CShort(True) is -1 in
    ''' Visual Basic.
    ''' </summary>
    Public Function fncZipSearch(ByVal strCode As String, ByRef usrSearch As usrZipTag) As Short
        Dim strSQL As String
        
        ' A stored single hit for the same code is reused without querying. After a miss or a
        ' multiple match, blnStatus is True, so the query always runs.
        If Not usrSearch.blnStatus Then
            If usrSearch.strZipCode = strCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' The input is matched against ZipKey, but the row's ZipCode column is what gets
                ' stored. A later call therefore reuses the result only if it passes text equal to
                ' that stored column.
                strSQL = "SELECT * FROM Q_ZipList WHERE ZipKey=" & fncDatabaseString(strCode, False)
                pglCursorOpen(Cnn, strSQL, "T_Zip", cmdData, dstEmployee)

                With dstEmployee.Tables(0)
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        ' Under Option Strict Off, IIf yields 0 for one row, stored as False, and
                        ' 1 for two or more rows, stored as True. Several matches still fill the
                        ' address from the first row, but the call reports -1 just as a miss
                        ' would.
                        usrSearch.blnStatus = IIf(.Rows.Count < 2, 0, 1)
                        usrSearch.strZipCode = .Rows(0).Item("ZipCode").ToString
                        usrSearch.strAddress = .Rows(0).Item("Address").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncZipSearch = CShort(usrSearch.blnStatus)
    End Function

    ''' <summary>
    ''' Returns True when no master row exists for the caption and code, and False when one was
    ''' found.
    ''' </summary>
    Public Function fncMasterSearch(ByVal strCaption As String, ByVal shtCode As Short, ByRef usrSearch As usrMasterTag) As Boolean
        Dim strSQL As String
        Dim shtMasterType As Short

        If Not usrSearch.blnStatus Then
            If usrSearch.shtMasterCode = shtCode Then GoTo SearchEnd
        End If

        ' Each caption selects a hundreds block within T_Master's MasterCode. Any caption not
        ' listed falls into block 600.
        Select Case strCaption
            Case "住居"
                shtMasterType = 100
            Case "続柄"
                shtMasterType = 200
            Case "職業"
                shtMasterType = 300
            Case "部門"
                shtMasterType = 400
            Case "催事名"
                shtMasterType = 500
            Case Else
                shtMasterType = 600
        End Select

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' The block and the code are summed: the caption "続柄" with code 3 queries
                ' MasterCode 203.
                strSQL = "SELECT * FROM T_Master WHERE MasterCode=" & (shtMasterType + shtCode).ToString & ";"
                pglCursorOpen(Cnn, strSQL, "Master", cmdData, dstEmployee)

                With dstEmployee.Tables("Master")
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        ' Subtracting the block restores the caller's code. For example, 203 - 200
                        ' = 3, so the stored-result check compares like with like.
                        usrSearch.shtMasterCode = Convert.ToInt16(fncNumericConvert(.Rows(0).Item("MasterCode")) - shtMasterType)
                        usrSearch.strMasterName = .Rows(0).Item("MasterName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncMasterSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Returns True when Q_UnitList has no row for the code.
    ''' </summary>
    Public Function fncUnitSearch(ByVal shtCode As Short, ByRef usrSearch As usrUnitTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.shtMasterCode = shtCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' The numeric code is concatenated as plain digits, so no quoting is needed.
                strSQL = "SELECT * FROM Q_UnitList WHERE MasterCode=" & shtCode.ToString
                pglCursorOpen(Cnn, strSQL, "Q_UnitList", cmdData, dstEmployee)

                With dstEmployee.Tables("Q_UnitList")
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        ' The Object column value becomes Short by implicit conversion; a value
                        ' above 32767 would throw here.
                        usrSearch.shtMasterCode = .Rows(0).Item("MasterCode")
                        usrSearch.strMasterName = .Rows(0).Item("masterName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncUnitSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Returns True when T_Menber has no row for the code.
    ''' </summary>
    Public Function fncMenberSearch(ByVal intCode As Integer, ByRef usrSearch As usrMenberTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.intMenberCode = intCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                strSQL = "SELECT * FROM T_Menber WHERE MenberCode=" & intCode & ";"
                pglCursorOpen(Cnn, strSQL, "T_Menber", cmdData, dstEmployee)

                With dstEmployee.Tables("T_Menber")
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        ' Implicit conversion from the row's Object value to Integer.
                        usrSearch.intMenberCode = .Rows(0).Item("MenberCode")
                        usrSearch.strMenberName = .Rows(0).Item("MenberName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncMenberSearch = usrSearch.blnStatus
    End Function
    ''' <summary>
    ''' Returns True when no supplier exists. On a hit, the call copies contact, address, billing
    ''' and collection fields from the first row.
    ''' </summary>
    Public Function fncSupplierSearch(ByVal intCode As Integer, ByRef usrSearch As usrSupplierTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.intSupplierCode = intCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                strSQL = "SELECT * FROM T_Supplier WHERE SupplierCode=" & intCode.ToString & ";"
                pglCursorOpen(Cnn, strSQL, "T_Supplier", cmdData, dstEmployee)

                With dstEmployee.Tables("T_Supplier")
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        usrSearch.intSupplierCode = .Rows(0).Item("SupplierCode")
                        ' ToString turns DBNull text columns into empty strings, so missing
                        ' contact or address data never throws.
                        usrSearch.strSupplierName = .Rows(0).Item("SupplierName").ToString
                        usrSearch.strTelNo = .Rows(0).Item("TelNo").ToString
                        usrSearch.strFaxNo = .Rows(0).Item("FaxNo").ToString
                        usrSearch.strZipCode = .Rows(0).Item("ZipCode").ToString
                        usrSearch.strAddress1 = .Rows(0).Item("Address1").ToString
                        usrSearch.strAddress2 = .Rows(0).Item("Address2").ToString
                        ' Numeric columns pass through fncNumericConvert before CShort or CInt,
                        ' unlike the direct implicit conversions used in the other searches.
                        usrSearch.shtDemandDay = CShort(fncNumericConvert(.Rows(0).Item("DemandDay")))
                        usrSearch.shtTaxType = CShort(fncNumericConvert(.Rows(0).Item("TaxType")))
                        usrSearch.shtTaxRound = CShort(fncNumericConvert(.Rows(0).Item("TaxRound")))
                        usrSearch.intCarryOver = CInt(fncNumericConvert(.Rows(0).Item("CarryOver")))
                        usrSearch.shtCollectSite = CShort(fncNumericConvert(.Rows(0).Item("CollectSite")))
                        usrSearch.shtCollectDay = CShort(fncNumericConvert(.Rows(0).Item("CollectDay")))
                        usrSearch.shtBankPaidCharge = CShort(fncNumericConvert(.Rows(0).Item("BankPaidCharge")))
                        usrSearch.shtPromissoryNote = CShort(fncNumericConvert(.Rows(0).Item("PromissoryNote")))
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncSupplierSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Returns True for a missing item and also for a code rejected by the first check.
    ''' </summary>
    Public Function fncItemSearch(ByVal strCode As String, ByRef usrSearch As usrItemTag) As Boolean
        Dim strSQL As String

        ' A code that fncNumericConvert turns into a value below 1 ends the call with True.
        ' usrSearch is left as it was, including any earlier result and status.
        If fncNumericConvert(strCode) < 1 Then
            Return True
        End If

        If Not usrSearch.blnStatus Then
            ' Under Option Strict Off, the Integer field and the String argument are compared
            ' through a run-time conversion.
            If usrSearch.intItemCode = strCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' The query uses the converted number rather than the raw text, so the code is not
                ' quoted.
                strSQL = "SELECT * FROM T_Item WHERE ItemCode=" & fncNumericConvert(strCode).ToString & ";"
                pglCursorOpen(Cnn, strSQL, "T_Item", cmdData, dstEmployee)

                With dstEmployee.Tables("T_Item")
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        usrSearch.intItemCode = .Rows(0).Item("ItemCode")
                        usrSearch.strItemName = .Rows(0).Item("ItemName").ToString
                        ' ItemClass, ItemStockCheck and ItemStockSerialNo are assigned by implicit
                        ' conversion and throw if the column is DBNull.
                        usrSearch.shtItemClass = .Rows(0).Item("ItemClass")
                        usrSearch.shtItemStockCheck = .Rows(0).Item("ItemStockCheck")
                        usrSearch.intItemStockSerialNo = .Rows(0).Item("ItemStockSerialNo")
                        usrSearch.strItemUnit = .Rows(0).Item("ItemUnit").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncItemSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Returns True when the plan has no detail rows that survive the joins. Otherwise, it fills
    ''' the parallel arrays from every detail row.
    ''' </summary>
    Public Function fncPlanItemSearch(ByVal strCode As String, ByRef usrSearch As usrPlanItemTag) As Boolean
        Dim strSQL As String
        Dim shtCount As Short

        If Not usrSearch.blnStatus Then
            If usrSearch.strPlanCode = strCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' The inner joins drop detail rows whose SectionCode has no T_Master row. The LEFT
                ' JOIN keeps rows without a matching supplier, leaving SupplierName as DBNull.
                ' ORDER BY SerialNo fixes which array slot each row lands in.
                strSQL = "SELECT PlanName, T_PlanItemDetail.*, T_Master.MasterName AS SectionName, SupplierName FROM ((T_PlanItem JOIN T_PlanItemDetail ON T_PlanItem.PlanCode = T_PlanItemDetail.PlanCode) LEFT JOIN T_Supplier ON T_PlanItemDetail.SupplierCode = T_Supplier.SupplierCode) INNER JOIN T_Master ON T_PlanItemDetail.SectionCode = T_Master.MasterCode WHERE T_PlanItem.PlanCode=" & fncDatabaseString(strCode, False) & " ORDER BY SerialNo;"
                pglCursorOpen(Cnn, strSQL, "T_PlanItem", cmdData, dstEmployee)

                With dstEmployee.Tables(0)
                    If .Rows.Count() < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        ' Only shtItemCode is reset to zero here. The other arrays keep whatever
                        ' an earlier plan left beyond the new last row.
                        Array.Clear(usrSearch.shtItemCode, 0, cgintMaxRentalRow)
                        usrSearch.blnStatus = False
                        ' The requested code, not a column value, is stored as the key, so a
                        ' repeat call with the same text reuses the result.
                        usrSearch.strPlanCode = strCode
                        usrSearch.strPlanName = .Rows(0).Item("PlanName").ToString
                        ' Row i writes slot i of each array, so the row count must not exceed
                        ' cgintMaxRentalRow. For example, three rows fill slots 0 to 2.
                        For shtCount = 0 To CShort(.Rows.Count() - 1)
                            usrSearch.strSectionName(shtCount) = .Rows(shtCount).Item("SectionName").ToString
                            usrSearch.shtTaxClass(shtCount) = .Rows(shtCount).Item("TaxClass")
                            usrSearch.shtSupplierCode(shtCount) = .Rows(shtCount).Item("SupplierCode")
                            ' With no matching supplier, this yields an empty string through
                            ' ToString on DBNull.
                            usrSearch.strSupplierName(shtCount) = .Rows(shtCount).Item("SupplierName").ToString
                            usrSearch.shtItemCode(shtCount) = .Rows(shtCount).Item("ItemCode")
                            usrSearch.strItemNumber(shtCount) = .Rows(shtCount).Item("ItemNumber").ToString
                            usrSearch.strItemName(shtCount) = .Rows(shtCount).Item("ItemName").ToString
                            usrSearch.strItemUnit(shtCount) = .Rows(shtCount).Item("ItemUnit").ToString
                            usrSearch.intItemCost(shtCount) = .Rows(shtCount).Item("ItemCost")
                            usrSearch.intItemCount(shtCount) = .Rows(shtCount).Item("ItemCount")
                            usrSearch.intItemPrice(shtCount) = .Rows(shtCount).Item("ItemPrice")
                            usrSearch.shtItemClass(shtCount) = .Rows(shtCount).Item("ItemClass")
                        Next
                    End If
                End With
            End Using
        End Using

SearchEnd:
        fncPlanItemSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Returns True when Q_UserList has no row for the user code.
    ''' </summary>
    Public Function fncUserSearch(ByVal strCode As String, ByRef usrSearch As usrUserTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.strUserCode = strCode Then GoTo SearchEnd
        End If
        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' A user code can match several rows. Ordering by RelationCode with LIMIT 1 keeps
                ' only the one with the lowest RelationCode.
                strSQL = "SELECT * FROM Q_UserList WHERE UserCode=" & fncDatabaseString(strCode, False) & " ORDER BY RelationCode limit 1;"
                pglCursorOpen(Cnn, strSQL, "Q_UserList", cmdData, dstEmployee)

                With dstEmployee.Tables("Q_UserList")
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        ' The stored code comes from the row, which becomes the key for the next
                        ' call.
                        usrSearch.strUserCode = .Rows(0).Item("UserCode").ToString
                        usrSearch.strUserName = .Rows(0).Item("UserName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncUserSearch = usrSearch.blnStatus
    End Function
    ''' <summary>
    ''' Same lookup pattern as fncUserSearch, keyed on UserControlCode in Q_NewUserList.
    ''' </summary>
    Public Function fncNewUserSearch(ByVal strUserControlCode As String, ByRef usrSearch As usrNewUserTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.strUserControlCode = strUserControlCode Then GoTo SearchEnd
        End If
        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                ' As in the user search, only the row with the lowest RelationCode is returned.
                strSQL = "SELECT * FROM Q_NewUserList WHERE UserControlCode=" & fncDatabaseString(strUserControlCode, False) & " ORDER BY RelationCode limit 1;"
                pglCursorOpen(Cnn, strSQL, "Q_NewUserList", cmdData, dstEmployee)

                With dstEmployee.Tables(0)
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        usrSearch.strUserControlCode = .Rows(0).Item("UserControlCode").ToString
                        usrSearch.strUserName = .Rows(0).Item("UserName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncNewUserSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Returns True when Q_GoodsCodeList has no row for the goods code.
    ''' </summary>
    Public Function fncGoodsCodeSearch(ByVal strGoodsCode As String, ByRef usrSearch As usrGoodsCodeTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.strGoodsCode = strGoodsCode Then GoTo SearchEnd
        End If
       
        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                strSQL = "SELECT * FROM Q_GoodsCodeList WHERE GoodsCode=" & fncDatabaseString(strGoodsCode, False) & ";"
                ' The table name given to pglCursorOpen is not used afterwards; the result is read
                ' by index 0.
                pglCursorOpen(Cnn, strSQL, "Q_StockedList", cmdData, dstEmployee)

                With dstEmployee.Tables(0)
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        usrSearch.strGoodsCode = .Rows(0).Item("GoodsCode").ToString
                        ' The display name comes from the ItemName column.
                        usrSearch.strGoodsName = .Rows(0).Item("ItemName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncGoodsCodeSearch = usrSearch.blnStatus
    End Function

    ''' <summary>
    ''' Identical to fncGoodsCodeSearch except that it reads Q_RentalGoodsCodeList, and it shares
    ''' usrGoodsCodeTag and its stored-result check.
    ''' </summary>
    Public Function fncRentalGoodsCodeSearch(ByVal strGoodsCode As String, ByRef usrSearch As usrGoodsCodeTag) As Boolean
        Dim strSQL As String

        If Not usrSearch.blnStatus Then
            If usrSearch.strGoodsCode = strGoodsCode Then GoTo SearchEnd
        End If

        Using cmdData As New NpgsqlDataAdapter
            Using dstEmployee As New DataSet
                strSQL = "SELECT * FROM Q_RentalGoodsCodeList WHERE GoodsCode=" & fncDatabaseString(strGoodsCode, False) & ";"
                pglCursorOpen(Cnn, strSQL, "Q_StockedList", cmdData, dstEmployee)

                With dstEmployee.Tables(0)
                    If .Rows.Count < 1 Then
                        usrSearch.blnStatus = True
                    Else
                        usrSearch.blnStatus = False
                        usrSearch.strGoodsCode = .Rows(0).Item("GoodsCode").ToString
                        usrSearch.strGoodsName = .Rows(0).Item("ItemName").ToString
                    End If
                End With
            End Using
        End Using
SearchEnd:
        fncRentalGoodsCodeSearch = usrSearch.blnStatus
    End Function
End Class
