' Test data: products, components, slips and packing events as the factory's tables hold them.
Public Module Catalog
    ''' <summary>Face cartridges of the PRO model (prodDB proface = 3): serials 11xxxxxxxx3x, 6000 shots.</summary>
    Public Const FaceCartridge As String = "CT-PF"
    ''' <summary>A gel gift (comDB gel = 3) with a 10-character barcode.</summary>
    Public Const Gel As String = "GIFT-GEL"
    Public Const GelBarcode As String = "8801234567"

    Public Sub AddFaceCartridges(ParamArray serials() As String)
        Db.Exec("INSERT INTO telranorTesterDB.telranorProdList (ItemCode,ProdCode,ItemName,FaceShot,EyeShot,Weight,ModelNum,TypeNum,ColorNum) VALUES (@p0,3,'프로 페이스 카트리지',6000,0,100,'1','1','3')", FaceCartridge)
        For Each serial In serials
            Db.Exec("INSERT INTO telranorTesterDB.telranorCartridgeTbl (Product_SN,Ct_Model,Ct_Abroad,Ct_Agency,Ct_Max_ShotCnt) VALUES (@p0,'PRO','82','A01',6000)", serial)
        Next
    End Sub

    Public Sub AddGel()
        Db.Exec("INSERT INTO telranorTesterDB.telranorComponentTbl (ItemCode,ProdCode,ItemName,Barcode,Weight) VALUES (@p0,3,'수분 젤',@p1,50)", Gel, GelBarcode)
    End Sub

    ''' <summary>A slip of the order table: one row per (item code, item name, count).</summary>
    Public Sub AddSlip(code As String, ParamArray items()() As Object)
        For Each item In items
            Db.Exec("INSERT INTO telranorOrderDB.telranorOrderTbl (Order_Code,DATE,Orderer_Name,Phone_Number,Item_Code,Item_Name,Item_Count,Apply_Face,Apply_Eye) VALUES (@p0,'2024-05-01','홍길동','010-1234-5678',@p1,@p2,@p3,0,0)",
                    code, item(0), item(1), item(2))
        Next
    End Sub

    Public Sub AddEvent(name As String, item As String, count As Integer, limit As Integer)
        Db.Exec("INSERT INTO telranorTesterDB.telranorPackEvent (EventName,ItemCode,ItemCount,LimitCount) VALUES (@p0,@p1,@p2,@p3)", name, item, count, limit)
    End Sub
End Module
