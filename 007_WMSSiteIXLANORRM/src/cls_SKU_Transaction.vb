''' <summary>
''' Creates and updates SKU master data. AutoInsertSKU writes a SKU with all its linked records in
''' one transaction. UpdateSkuIxlanor changes the weight and box values of one SKU.
''' </summary>
Public Class cls_SKU_Transaction
    Inherits WMS_STD_Formula.DBType_SQLServer
    ''' <summary>
    ''' Auto Insert Sku 
    ''' ให้ Auto สร้าง SKU
    ''' </summary>
    ''' <param name="Sku_Id"></param>
    ''' <param name="Sku_Name"></param>
    ''' <param name="Package_Name"></param>
    ''' <param name="Ratio"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function AutoInsertSKU(ByVal Sku_Id As String, _
                                  ByVal Sku_Name As String, _
                                  ByVal Package_Name As String, _
                                  Optional ByVal Ratio As Integer = 1, _
                                  Optional ByVal ProductType_ID As String = "" _
                                  ) As String
        ' The transaction is opened before any read or write so that every insert below is
        ' committed together, or all are rolled back if one step fails; the caller gets back only
        ' the new SKU key.
        Dim tran As SqlClient.SqlTransaction
        Dim H_SQL As String = ""
        Dim SkuIndex As String = ""
        Dim PackageIndex As String = ""
        Dim ProductIndex As String = ""
        Dim SkuRatioIndex As String = ""
        ' C_CustomSetting is created but not read anywhere in this method.
        Dim C_CustomSetting As New WMS_STD_Formula.config_CustomSetting

        Dim ProductTypeIndex As String = ""
        ' The connection is opened here and closed in the Finally block, whether the method
        ' returns or throws.
        connectDB()
        tran = Connection.BeginTransaction
        ' The shared SQLServerCommand is bound to the transaction before the first query, so the
        ' reads and inserts run in the same transaction scope.
        SQLServerCommand.Transaction = tran
        ' Sy_AutoNumber supplies the new key for each table through getSys_Value, called once per
        ' record with the key name: ProductType_Index, Package_Index, Product_Index, Sku_Index and
        ' SkuRatio_Index.
        Dim W_Running As New WMS_STD_Formula.Sy_AutoNumber
        Try
            '--------- Find ProductType_Index
            If ProductType_ID <> "" Then
                H_SQL = "  SELECT  * "
                H_SQL += "  FROM   ms_ProductType  "
                ' Rows with Status_Id -1 are skipped, so an ID whose only row has status -1 counts
                ' as not found and a second row with the same ID is inserted.
                H_SQL += "   WHERE  ProductType_Id = @ProductType_Id  AND Status_Id <> -1 "

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = tran
                    .CommandText = H_SQL
                    .CommandTimeout = 0
                    .Parameters.Clear()
                    ' Only the select's own parameter is bound; Parameters.Clear removes anything
                    ' left from earlier use of the shared command.
                    .Parameters.Add("@ProductType_Id", SqlDbType.VarChar, 50).Value = ProductType_ID
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = tran
                DataAdapter.Fill(DS, "PD")
                ' A count of zero means no active type has this ID, so one is created with the ID
                ' doubling as its description and all item-life values set to zero.
                If DS.Tables("PD").Rows.Count <= 0 Then
                    H_SQL = "  INSERT INTO ms_ProductType(                                                             "
                    H_SQL += "                              ProductType_Index, ProductType_ID, Description, add_by     "
                    H_SQL += "	                            ,add_date,add_branch,status_id,ItemLife_y,ItemLife_m        "
                    H_SQL += "		                        ,ItemLife_d                                                 "
                    H_SQL += "	                           )   VALUES                                                   "
                    H_SQL += "                         (   @ProductType_Index,@ProductType_Id,@Description             "
                    H_SQL += "                             ,@add_by,getdate(),@add_branch,@status_id                   "
                    H_SQL += "                             ,@ItemLife_y,@ItemLife_m,@ItemLife_d                        "
                    H_SQL += "                         )                                                               "
                    ' The new key is taken only when an insert is actually needed, so an existing
                    ' product type uses no number.
                    ProductTypeIndex = W_Running.getSys_Value("ProductType_Index")
                    With SQLServerCommand
                        .Parameters.Clear()
                        .Parameters.Add("@ProductType_Index", SqlDbType.VarChar, 13).Value = ProductTypeIndex
                        .Parameters.Add("@ProductType_Id", SqlDbType.VarChar, 50).Value = ProductType_ID
                        .Parameters.Add("@Description", SqlDbType.NVarChar, 200).Value = ProductType_ID
                        ' The audit columns take the user name and branch from the shared W_Module
                        ' values, not from the method's arguments, and add_date comes from
                        ' getdate() on the server.
                        .Parameters.Add("@add_by", SqlDbType.VarChar, 50).Value = WMS_STD_Formula.W_Module.WV_UserName
                        .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                        .Parameters.Add("@status_id", SqlDbType.Int).Value = 0
                        .Parameters.Add("@ItemLife_y", SqlDbType.Int).Value = 0
                        .Parameters.Add("@ItemLife_m", SqlDbType.Int).Value = 0
                        .Parameters.Add("@ItemLife_d", SqlDbType.Int).Value = 0
                    End With

                    ' Through the base class, the SQL text, command type and execution mode are
                    ' set before EXEC_Command runs the insert, using the parameters just placed on
                    ' SQLServerCommand.
                    With Me
                        .SetSQLString = H_SQL
                        .SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
                        .SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
                        .EXEC_Command()
                    End With
                Else
                    ' When several active rows share the ID, the first row returned supplies the
                    ' key.
                    ProductTypeIndex = DS.Tables("PD").Rows(0).Item("ProductType_Index").ToString
                End If
            Else

                ' With no type ID given, TOP 1 with no ORDER BY picks any active product type, so
                ' which one is used is up to the server.
                H_SQL = "  SELECT  top 1  * "
                H_SQL += "  FROM   ms_ProductType Where Status_Id <> -1 "

                With SQLServerCommand
                    .Connection = Connection
                    .Transaction = tran
                    .CommandText = H_SQL
                    .CommandTimeout = 0
                End With
                DataAdapter.SelectCommand = SQLServerCommand
                DataAdapter.SelectCommand.Transaction = tran
                DataAdapter.Fill(DS, "PD")
                ' If ms_ProductType has no active rows, Rows(0) throws; the Catch block then rolls
                ' back and rethrows, so nothing is written.
                ProductTypeIndex = DS.Tables("PD").Rows(0).Item("ProductType_Index").ToString
            End If

            '---------------- START INSERT PACKAGE
            PackageIndex = W_Running.getSys_Value("Package_Index")

            H_SQL = "   INSERT INTO ms_Package (                                                           "
            H_SQL += "                         Package_Index,Package_Id,Description,                       "
            H_SQL += "                         Dimension_Hi,Dimension_Wd,Dimension_Len,Dimension_Unit_Id , "
            H_SQL += "                         add_by,add_date,add_branch,status_id ,                      "
            H_SQL += "                         Pkg_Description,isItem_Package,Weight                       "
            H_SQL += "                         )                                                           "
            H_SQL += "  VALUES (                                                                           "
            H_SQL += "             @Package_Index, @Package_Id,@Description ,                              "
            H_SQL += "             @Dimension_Hi,@Dimension_Wd,@Dimension_Len,@Dimension_Unit_Id ,         "
            H_SQL += "             @add_by,getdate(),@add_branch,@status_id ,                              "
            H_SQL += "             @Pkg_Description,@isItem_Package,@Weight                                "
            H_SQL += "          )                                                                          "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = PackageIndex
                ' Package_Name fills both the package ID and its description; dimensions, weight
                ' and the item-package flag are set to zero.
                .Parameters.Add("@Package_Id", SqlDbType.NVarChar).Value = Package_Name
                .Parameters.Add("@Description", SqlDbType.NVarChar).Value = Package_Name
                .Parameters.Add("@Dimension_Hi", SqlDbType.Float).Value = 0
                .Parameters.Add("@Dimension_Wd", SqlDbType.Float).Value = 0
                .Parameters.Add("@Dimension_Len", SqlDbType.Float).Value = 0
                .Parameters.Add("@Dimension_Unit_Id", SqlDbType.VarChar).Value = "0"
                .Parameters.Add("@add_by", SqlDbType.VarChar).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int).Value = 0
                .Parameters.Add("@Pkg_Description", SqlDbType.NVarChar).Value = ""
                .Parameters.Add("@isItem_Package", SqlDbType.Int).Value = 0
                .Parameters.Add("@Weight", SqlDbType.Float).Value = 0
            End With

            With Me
                .SetSQLString = H_SQL
                .SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
                .EXEC_Command()
            End With

            '-------------- ProductIndex

            ProductIndex = W_Running.getSys_Value("Product_Index")

            H_SQL = "   INSERT INTO ms_Product (                                                           "
            H_SQL += "                         Product_Index,Product_Id,Product_Name_th,Product_Name_en ,  "
            H_SQL += "                         ProductType_Index,Std_Unit_Cost,Default_Exp_Day ,                             "
            H_SQL += "                         add_by,add_date,add_branch,status_id    "
            H_SQL += "                         )                                                           "
            H_SQL += "  VALUES (                                                                           "
            H_SQL += "             @Product_Index, @Product_Id,@Product_Name_th,@Product_Name_en ,         "
            H_SQL += "             @ProductType_Index,@Std_Unit_Cost,@Default_Exp_Day ,                                       "
            H_SQL += "             @add_by,getdate(),@add_branch,@status_id            "
            H_SQL += "          )                                                                          "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Product_Index", SqlDbType.VarChar).Value = ProductIndex
                ' Sku_Id is used as the product ID and as both the Thai and English product names,
                ' so the product carries no separate name of its own.
                .Parameters.Add("@Product_Id", SqlDbType.NVarChar).Value = Sku_Id
                .Parameters.Add("@Product_Name_th", SqlDbType.NVarChar).Value = Sku_Id
                .Parameters.Add("@Product_Name_en", SqlDbType.NVarChar).Value = Sku_Id
                ' ProductTypeIndex is the key found or created above, which ties the product to
                ' its type.
                .Parameters.Add("@ProductType_Index", SqlDbType.VarChar).Value = ProductTypeIndex
                .Parameters.Add("@Std_Unit_Cost", SqlDbType.Float).Value = 0
                .Parameters.Add("@Default_Exp_Day", SqlDbType.Float).Value = 0
                .Parameters.Add("@add_by", SqlDbType.VarChar).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int).Value = 0

            End With

            With Me
                .SetSQLString = H_SQL
                .SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
                .EXEC_Command()
            End With


            '---------------- START INSERT SKU

            SkuIndex = W_Running.getSys_Value("Sku_Index")

            'add dataset
            H_SQL = "  INSERT INTO ms_SKU (Sku_Index,Sku_Id,Product_Index,Size_Index,Package_Index,UnitWeight_Index,Unit_Volume, "
            H_SQL += " Color_Index,Model_Index,Brand_Index,Barcode1,Price1,Price2,Price3,ItemLife_y,ItemLife_m,ItemLife_d, "
            H_SQL += " Str1,Str2,Str10,Min_Qty,Min_Weight,Min_Volume,Max_Qty,Max_Weight,Max_Volume,Qty_Per_Pallet, "
            H_SQL += " add_by,add_date,add_branch,isPLot,status_id,PalletType_Index,Pick_Method,Picking_Type   "
            H_SQL += " )    "
            H_SQL += " VALUES (                                                                            "
            H_SQL += "         @Sku_Index, @Sku_Id  ,@Product_Index                                                      "
            H_SQL += "         ,@Size_Index,@Package_Index,@UnitWeight_Index, @Unit_Volume,@Color_Index,@Model_Index ,@Brand_Index ,@Barcode1 "
            H_SQL += "         ,@Price1,@Price2,@Price3                                                  "
            H_SQL += "         ,@ItemLife_y ,@ItemLife_m ,@ItemLife_d                                      "
            H_SQL += "         ,@Str1  ,@Str2  ,@Str10                                                     "
            H_SQL += "         ,@Min_Qty ,@Min_Weight ,@Min_Volume                                         "
            H_SQL += "         ,@Max_Qty ,@Max_Weight ,@Max_Volume                                         "
            H_SQL += "         ,@Qty_Per_Pallet                                                            "
            H_SQL += "         ,@add_by,getdate(),@add_branch                                              "
            H_SQL += "         ,@isPLot                                                                    "
            H_SQL += "         ,@status_id                                                                 "
            H_SQL += "         ,@PalletType_Index                                                          "
            H_SQL += "         ,@Pick_Method                                                               "
            H_SQL += "         ,@Picking_Type                                                            "
            H_SQL += "         ) "
            'end dataset
            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = SkuIndex
                .Parameters.Add("@Sku_Id", SqlDbType.NVarChar).Value = Sku_Id
                ' The product key is sent as NVarChar here, while the package and SKU keys are
                ' sent as VarChar.
                .Parameters.Add("@Product_Index", SqlDbType.NVarChar).Value = ProductIndex
                ' Size and color are set to "-1" while model and brand are set to empty strings;
                ' the SKU starts with no size, color, model or brand filled in.
                .Parameters.Add("@Size_Index", SqlDbType.VarChar).Value = "-1"
                .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = PackageIndex
                .Parameters.Add("@UnitWeight_Index", SqlDbType.Float).Value = 0
                .Parameters.Add("@Unit_Volume", SqlDbType.Float).Value = 0
                .Parameters.Add("@Color_Index", SqlDbType.VarChar).Value = "-1"
                .Parameters.Add("@Model_Index", SqlDbType.VarChar).Value = ""
                .Parameters.Add("@Brand_Index", SqlDbType.VarChar).Value = ""
                ' Sku_Id also becomes the first barcode, so scanning the SKU code matches this
                ' SKU.
                .Parameters.Add("@Barcode1", SqlDbType.VarChar).Value = Sku_Id
                .Parameters.Add("@Price1", SqlDbType.Float).Value = 0
                .Parameters.Add("@Price2", SqlDbType.Float).Value = 0
                .Parameters.Add("@Price3", SqlDbType.Float).Value = 0
                .Parameters.Add("@ItemLife_y", SqlDbType.Int).Value = 0
                .Parameters.Add("@ItemLife_m", SqlDbType.Int).Value = 0
                .Parameters.Add("@ItemLife_d", SqlDbType.Int).Value = 0
                ' Sku_Name is written to both Str1 and Str2, and Str10 is set to "1".
                .Parameters.Add("@Str1", SqlDbType.NVarChar).Value = Sku_Name
                .Parameters.Add("@Str2", SqlDbType.NVarChar).Value = Sku_Name
                .Parameters.Add("@Str10", SqlDbType.NVarChar).Value = "1"
                .Parameters.Add("@Min_Qty", SqlDbType.Float).Value = 0
                .Parameters.Add("@Min_Weight", SqlDbType.Float).Value = 0
                .Parameters.Add("@Min_Volume", SqlDbType.Float).Value = 0
                .Parameters.Add("@Max_Qty", SqlDbType.Float).Value = 0
                .Parameters.Add("@Max_Weight", SqlDbType.Float).Value = 0
                .Parameters.Add("@Max_Volume", SqlDbType.Float).Value = 0
                ' Qty_Per_Pallet starts at 1 and every min and max limit starts at 0, so these
                ' values must be set later, for example through UpdateSkuIxlanor for Max_Weight.
                .Parameters.Add("@Qty_Per_Pallet", SqlDbType.Float).Value = 1
                .Parameters.Add("@add_by", SqlDbType.VarChar).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@isPLot", SqlDbType.Bit).Value = 0
                .Parameters.Add("@status_id", SqlDbType.Int).Value = 0
                ' PalletType_Index "1", Pick_Method 1 and Picking_Type 0 are fixed defaults; no
                ' argument of this method changes them.
                .Parameters.Add("@PalletType_Index", SqlDbType.VarChar).Value = "1"
                .Parameters.Add("@Pick_Method", SqlDbType.Int).Value = 1
                .Parameters.Add("@Picking_Type", SqlDbType.Int).Value = 0

            End With
            With Me
                .SetSQLString = H_SQL
                .SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
                .EXEC_Command()
            End With
            '---------- Start ms_SKuRATIO
            SkuRatioIndex = W_Running.getSys_Value("SkuRatio_Index")
            W_Running = Nothing

            ' The SkuRatio row links the new SKU to its package with the conversion ratio. For
            ' example, AutoInsertSKU("A1", "Item", "BOX", 12) stores Ratio 12 against the BOX
            ' package, while leaving Ratio out stores 1.
            H_SQL = "   INSERT INTO ms_SkuRatio (                                                          "
            H_SQL += "                         SkuRatio_Index,Sku_Index,Package_Index,Ratio,               "
            H_SQL += "                         add_by,add_date,add_branch,status_id                        "
            H_SQL += "                         )                                                           "
            H_SQL += "  VALUES (                                                                           "
            H_SQL += "             @SkuRatio_Index, @Sku_Index,@Package_Index,@Ratio,                      "
            H_SQL += "             @add_by,getdate(),@add_branch,@status_id                                "
            H_SQL += "          )                                                                          "

            With SQLServerCommand
                .Parameters.Clear()
                .Parameters.Add("@SkuRatio_Index", SqlDbType.VarChar).Value = SkuRatioIndex
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = SkuIndex
                .Parameters.Add("@Package_Index", SqlDbType.VarChar).Value = PackageIndex
                ' The Integer Ratio is sent as Float, so 12 is written as 12.0.
                .Parameters.Add("@Ratio", SqlDbType.Float).Value = Ratio
                .Parameters.Add("@add_by", SqlDbType.VarChar).Value = WMS_STD_Formula.W_Module.WV_UserName
                .Parameters.Add("@add_branch", SqlDbType.Int).Value = WMS_STD_Formula.W_Module.WV_Branch_ID
                .Parameters.Add("@status_id", SqlDbType.Int).Value = 0
            End With

            With Me
                .SetSQLString = H_SQL
                .SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
                .EXEC_Command()
            End With
            ' The commit comes after all the inserts, so a failure in any of them leaves none of
            ' the product type, package, product, SKU or ratio rows behind.
            tran.Commit()

            Return SkuIndex
        Catch ex As Exception
            ' The rollback undoes everything written in this call, including a product type
            ' created at the start, and the exception is then passed on to the caller.
            tran.Rollback()
            Throw ex
        Finally
            ' disconnectDB runs after commit or rollback, on both the success path and the error
            ' path.
            disconnectDB()
        End Try
    End Function

    ''' <summary>
    ''' update ขอ box จำนวนลัง และน้ำหนัก
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateSkuIxlanor(ByVal Sku_Index As String, ByVal Box As String, ByVal Weight As String)
        Dim H_SQL As String = ""
        Try
            ' Weight is written to UnitWeight_Index and Box to Max_Weight; the column names do not
            ' match the meaning of the values, so callers must pass them in this order.
            H_SQL = " update ms_SKU set UnitWeight_Index = @Weight, Max_Weight = @Box"
            ' Only the row with this Sku_Index changes; an index that matches no row updates
            ' nothing and raises no error.
            H_SQL += " where Sku_Index = @Sku_Index "

            ' This update runs on its own, without the transaction that AutoInsertSKU uses, and
            ' opens its own connection.
            connectDB()
            With SQLServerCommand
                .Parameters.Clear()
                ' All three values are sent as VarChar strings, so any conversion to the column
                ' types is done by the server, and a conversion failure comes back as an
                ' exception.
                .Parameters.Add("@Weight", SqlDbType.VarChar).Value = Weight
                .Parameters.Add("@Box", SqlDbType.VarChar).Value = Box
                .Parameters.Add("@Sku_Index", SqlDbType.VarChar).Value = Sku_Index
            End With
            With Me
                .SetSQLString = H_SQL
                .SetCommandType = WMS_STD_Formula.DBType_SQLServer.enuCommandType.Text
                .SetEXEC_TYPE = WMS_STD_Formula.DBType_SQLServer.EXEC.ExecuteNonQuery
                .EXEC_Command()
            End With

        Catch ex As Exception
            ' The exception is passed on to the caller unchanged; the Finally block still closes
            ' the connection.
            Throw ex
        Finally
            disconnectDB()
            ' H_SQL is cleared after the connection is closed.
            H_SQL = Nothing
        End Try
    End Sub


End Class
