' Declares the nested enumerations of the mainForm partial class, each naming a run of consecutive
' integer values. Every enum except modelList starts at zero, so each member's value equals its
' position in the list. itemCode and codeStateList are public, and the rest are private to the
' form.
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports Npgsql
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.IO.Ports
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values run from data = 0 to state = 17, in declaration order.
    ''' </summary>
    Private Enum parsingCode
        data
        row
        id
        itemcount
        regDate
        account
        code
        name
        orderDetail
        orderSheet
        ordererCode
        ordererName
        phone
        zip
        address
        refer
        item
        state
    End Enum

    Private Enum apiDataList
        regData
        accountCode
        accountName
        ordererCode
        ordererName
        phone
        zip
        refer
        address
    End Enum

    ''' <summary>
    ''' maxSave is last, so its value, 5, equals the number of members declared before it.
    ''' </summary>
    Private Enum saveList
        ckbData
        comport
        divideCode
        print
        lastCount
        maxSave
    End Enum

    Private Enum defaultList
        regDate
        accCode
        accName
        chrCode
        warehouse
        ordCode
        ordName
        country
        recName
        phone
        zip
        address
        refer
    End Enum

    ''' <summary>
    ''' The values run from code = 0 to id = 10.
    ''' </summary>
    Public Enum itemCode
        code
        name
        count
        face
        eye
        chkCount
        serialNum
        type
        pkCode
        prodCode
        id
    End Enum

    Private Enum txbNameList
        name
        nowCount
        targetCount
    End Enum

    Private Enum optionTxbList
        comCode
        erpCode
        mesCode
        weightPlus
        weightMinus
        autoCount
    End Enum

    Private Enum typeList
        prodset_V1
        prodface_V2
        prodeye
        prodbody
    End Enum

    Private Enum setInfoList
        topSerial
        midSerial
        botSerial
        topshot
        midshot
        botshot
        model
        abroad
        agency
        modelNum
        typeNum
        prodCode
    End Enum
    Private Enum directData
        code
        name
        count
        id
    End Enum
    ''' <summary>
    ''' maxscan comes last with value 4, the count of the four members declared before it.
    ''' </summary>
    Private Enum scanList
        itemcode
        prodcode
        faceshot
        eyeshot
        maxscan
    End Enum

    Private Enum printTxbList
        name
        label
        barcode
        text
        labro
        lazeb
    End Enum

    Private Enum optionCkbList
        weight
        barcode
        printer
        api
    End Enum

    ''' <summary>
    ''' PRO is set to 1, so the rest count up from it, ending at MAXIMUM_ALPHA = 7. No member is 0,
    ''' so a modelList variable's default value of 0 matches no name.
    ''' </summary>
    Private Enum modelList
        PRO = 1
        LUX
        MAXIMUM
        ALPHA
        ALTO
        EFFECT
        MAXIMUM_ALPHA
    End Enum

    ''' <summary>
    ''' ERP = 0 and MES = 1.
    ''' </summary>
    Public Enum codeStateList
        ERP
        MES
    End Enum
End Class
