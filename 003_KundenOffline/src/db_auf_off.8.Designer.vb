Option Strict Off
Option Explicit On

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class db_auf_off
    Inherits Global.System.Data.DataSet

    Private tableAuftrag As AuftragDataTable
    Private tableEAdressen As EAdressenDataTable
    Private tableAAdressen As AAdressenDataTable
    Private tableVersArt As VersArtDataTable
    Private tableLaenderKz As LaenderKzDataTable
    Private tablePLZ_Orte As PLZ_OrteDataTable
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Auftrag() As AuftragDataTable
        Get
            Return Me.tableAuftrag
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EAdressen() As EAdressenDataTable
        Get
            Return Me.tableEAdressen
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AAdressen() As AAdressenDataTable
        Get
            Return Me.tableAAdressen
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VersArt() As VersArtDataTable
        Get
            Return Me.tableVersArt
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LaenderKz() As LaenderKzDataTable
        Get
            Return Me.tableLaenderKz
        End Get
    End Property

    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PLZ_Orte() As PLZ_OrteDataTable
        Get
            Return Me.tablePLZ_Orte
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "db_auf_off"
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAuftrag = New AuftragDataTable()
        MyBase.Tables.Add(Me.tableAuftrag)
        Me.tableEAdressen = New EAdressenDataTable()
        MyBase.Tables.Add(Me.tableEAdressen)
        Me.tableAAdressen = New AAdressenDataTable()
        MyBase.Tables.Add(Me.tableAAdressen)
        Me.tableVersArt = New VersArtDataTable()
        MyBase.Tables.Add(Me.tableVersArt)
        Me.tableLaenderKz = New LaenderKzDataTable()
        MyBase.Tables.Add(Me.tableLaenderKz)
        Me.tablePLZ_Orte = New PLZ_OrteDataTable()
        MyBase.Tables.Add(Me.tablePLZ_Orte)
    End Sub

    Public Delegate Sub AuftragRowChangeEventHandler(ByVal sender As Object, ByVal e As AuftragRowChangeEvent)

    Public Delegate Sub EAdressenRowChangeEventHandler(ByVal sender As Object, ByVal e As EAdressenRowChangeEvent)

    Public Delegate Sub VersArtRowChangeEventHandler(ByVal sender As Object, ByVal e As VersArtRowChangeEvent)

    Public Delegate Sub LaenderKzRowChangeEventHandler(ByVal sender As Object, ByVal e As LaenderKzRowChangeEvent)

    Public Delegate Sub PLZ_OrteRowChangeEventHandler(ByVal sender As Object, ByVal e As PLZ_OrteRowChangeEvent)

    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AuftragDataTable
        Inherits Global.System.Data.TypedTableBase(Of AuftragRow)

        Private columnELDEDEXNr As Global.System.Data.DataColumn
        Private columnRef1 As Global.System.Data.DataColumn
        Private columnRef2 As Global.System.Data.DataColumn
        Private columnANr As Global.System.Data.DataColumn
        Private columnAName As Global.System.Data.DataColumn
        Private columnAName2 As Global.System.Data.DataColumn
        Private columnAAnspr As Global.System.Data.DataColumn
        Private columnAStrasse As Global.System.Data.DataColumn
        Private columnAHnr As Global.System.Data.DataColumn
        Private columnALKZ As Global.System.Data.DataColumn
        Private columnAPLZ As Global.System.Data.DataColumn
        Private columnAOrt As Global.System.Data.DataColumn
        Private columnATelefon As Global.System.Data.DataColumn
        Private columnENr As Global.System.Data.DataColumn
        Private columnEName As Global.System.Data.DataColumn
        Private columnEName2 As Global.System.Data.DataColumn
        Private columnEAnspr As Global.System.Data.DataColumn
        Private columnEStrasse As Global.System.Data.DataColumn
        Private columnEHnr As Global.System.Data.DataColumn
        Private columnEAdr2 As Global.System.Data.DataColumn
        Private columnELKZ As Global.System.Data.DataColumn
        Private columnEPLZ As Global.System.Data.DataColumn
        Private columnEOrt As Global.System.Data.DataColumn
        Private columnETelefon As Global.System.Data.DataColumn
        Private columnETermin As Global.System.Data.DataColumn
        Private columnEVon As Global.System.Data.DataColumn
        Private columnEBis As Global.System.Data.DataColumn
        Private columnEBest As Global.System.Data.DataColumn
        Private columnPODArt As Global.System.Data.DataColumn
        Private columnPODMeld As Global.System.Data.DataColumn
        Private columnEPerszu As Global.System.Data.DataColumn
        Private columnEZustell As Global.System.Data.DataColumn
        Private columnEBestschick As Global.System.Data.DataColumn
        Private columnENachn As Global.System.Data.DataColumn
        Private columnENachnWert As Global.System.Data.DataColumn
        Private columnENachnArt As Global.System.Data.DataColumn
        Private columnEZuVers As Global.System.Data.DataColumn
        Private columnEZuWert As Global.System.Data.DataColumn
        Private columnRechan As Global.System.Data.DataColumn
        Private columnGewicht As Global.System.Data.DataColumn
        Private columnPackstueck As Global.System.Data.DataColumn
        Private columnVArt As Global.System.Data.DataColumn
        Private columnVProd As Global.System.Data.DataColumn
        Private columnAuftDat As Global.System.Data.DataColumn
        Private columnSendKZ As Global.System.Data.DataColumn
        Private columnSendKZ2 As Global.System.Data.DataColumn
        Private columnNotizK As Global.System.Data.DataColumn
        Private columnNotizE As Global.System.Data.DataColumn
        Private columnPOD_Datum As Global.System.Data.DataColumn
        Private columnPOD_Zeit As Global.System.Data.DataColumn
        Private columnPOD_Name As Global.System.Data.DataColumn
        Private columnPOD_Status As Global.System.Data.DataColumn
        Private columnReserve As Global.System.Data.DataColumn
        Private columninhalt As Global.System.Data.DataColumn
        Private columnPreis As Global.System.Data.DataColumn
        Private columnExpr1 As Global.System.Data.DataColumn
        Private columnDeuEng As Global.System.Data.DataColumn
        Private columnEmail As Global.System.Data.DataColumn
        Private columnUmstText1 As Global.System.Data.DataColumn
        Private columnUmstText2 As Global.System.Data.DataColumn
        Private columnZoll As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Auftrag"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property MEXNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELDEDEXNr
            End Get
        End Property
        Public ReadOnly Property Ref1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef1
            End Get
        End Property
        Public ReadOnly Property Ref2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRef2
            End Get
        End Property
        Public ReadOnly Property ANrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnANr
            End Get
        End Property
        Public ReadOnly Property ANameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAName
            End Get
        End Property
        Public ReadOnly Property AName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAName2
            End Get
        End Property
        Public ReadOnly Property AAnsprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAAnspr
            End Get
        End Property
        Public ReadOnly Property AStrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAStrasse
            End Get
        End Property
        Public ReadOnly Property AHnrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAHnr
            End Get
        End Property
        Public ReadOnly Property ALKZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnALKZ
            End Get
        End Property
        Public ReadOnly Property APLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAPLZ
            End Get
        End Property
        Public ReadOnly Property AOrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAOrt
            End Get
        End Property
        Public ReadOnly Property ATelefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnATelefon
            End Get
        End Property
        Public ReadOnly Property ENrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENr
            End Get
        End Property
        Public ReadOnly Property ENameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEName
            End Get
        End Property
        Public ReadOnly Property EName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEName2
            End Get
        End Property
        Public ReadOnly Property EAnsprColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEAnspr
            End Get
        End Property
        Public ReadOnly Property EStrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEStrasse
            End Get
        End Property
        Public ReadOnly Property EHnrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEHnr
            End Get
        End Property
        Public ReadOnly Property EAdr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEAdr2
            End Get
        End Property
        Public ReadOnly Property ELKZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnELKZ
            End Get
        End Property
        Public ReadOnly Property EPLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEPLZ
            End Get
        End Property
        Public ReadOnly Property EOrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEOrt
            End Get
        End Property
        Public ReadOnly Property ETelefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnETelefon
            End Get
        End Property
        Public ReadOnly Property ETerminColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnETermin
            End Get
        End Property
        Public ReadOnly Property EVonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEVon
            End Get
        End Property
        Public ReadOnly Property EBisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEBis
            End Get
        End Property
        Public ReadOnly Property EBestColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEBest
            End Get
        End Property
        Public ReadOnly Property PODArtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPODArt
            End Get
        End Property
        Public ReadOnly Property PODMeldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPODMeld
            End Get
        End Property
        Public ReadOnly Property EPerszuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEPerszu
            End Get
        End Property
        Public ReadOnly Property EZustellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEZustell
            End Get
        End Property
        Public ReadOnly Property EBestschickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEBestschick
            End Get
        End Property
        Public ReadOnly Property ENachnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENachn
            End Get
        End Property
        Public ReadOnly Property ENachnWertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENachnWert
            End Get
        End Property
        Public ReadOnly Property ENachnArtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnENachnArt
            End Get
        End Property
        Public ReadOnly Property EZuVersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEZuVers
            End Get
        End Property
        Public ReadOnly Property EZuWertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEZuWert
            End Get
        End Property
        Public ReadOnly Property RechanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRechan
            End Get
        End Property
        Public ReadOnly Property GewichtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGewicht
            End Get
        End Property
        Public ReadOnly Property PackstueckColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackstueck
            End Get
        End Property
        Public ReadOnly Property VArtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVArt
            End Get
        End Property
        Public ReadOnly Property VProdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVProd
            End Get
        End Property
        Public ReadOnly Property AuftDatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuftDat
            End Get
        End Property
        Public ReadOnly Property SendKZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendKZ
            End Get
        End Property
        Public ReadOnly Property SendKZ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSendKZ2
            End Get
        End Property
        Public ReadOnly Property NotizKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotizK
            End Get
        End Property
        Public ReadOnly Property NotizEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNotizE
            End Get
        End Property
        Public ReadOnly Property POD_DatumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOD_Datum
            End Get
        End Property
        Public ReadOnly Property POD_ZeitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOD_Zeit
            End Get
        End Property
    End Class

    <Global.System.Serializable()>  _
    Public Class AAdressenDataTable
        Inherits Global.System.Data.TypedTableBase(Of AAdressenRow)

        Private columnID As Global.System.Data.DataColumn
        Private columnKdNr As Global.System.Data.DataColumn
        Private columnName1 As Global.System.Data.DataColumn
        Private columnName2 As Global.System.Data.DataColumn
        Private columnAnsprech As Global.System.Data.DataColumn
        Private columnStrasse As Global.System.Data.DataColumn
        Private columnHNr As Global.System.Data.DataColumn
        Private columnLKZ As Global.System.Data.DataColumn
        Private columnPLZ As Global.System.Data.DataColumn
        Private columnOrt As Global.System.Data.DataColumn
        Private columnTelefon As Global.System.Data.DataColumn
        Private column_Email As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AAdressen"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        Public ReadOnly Property KdNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKdNr
            End Get
        End Property
        Public ReadOnly Property Name1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnName1
            End Get
        End Property
        Public ReadOnly Property Name2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnName2
            End Get
        End Property
        Public ReadOnly Property AnsprechColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAnsprech
            End Get
        End Property
        Public ReadOnly Property StrasseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStrasse
            End Get
        End Property
        Public ReadOnly Property HNrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHNr
            End Get
        End Property
        Public ReadOnly Property LKZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLKZ
            End Get
        End Property
        Public ReadOnly Property PLZColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPLZ
            End Get
        End Property
        Public ReadOnly Property OrtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrt
            End Get
        End Property
        Public ReadOnly Property TelefonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTelefon
            End Get
        End Property
        Public ReadOnly Property _EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column_Email
            End Get
        End Property
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AAdressenDataTable()
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnKdNr = New Global.System.Data.DataColumn("KdNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKdNr)
            Me.columnName1 = New Global.System.Data.DataColumn("Name1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName1)
            Me.columnName2 = New Global.System.Data.DataColumn("Name2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnName2)
            Me.columnAnsprech = New Global.System.Data.DataColumn("Ansprech", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAnsprech)
            Me.columnStrasse = New Global.System.Data.DataColumn("Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStrasse)
            Me.columnHNr = New Global.System.Data.DataColumn("HNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHNr)
            Me.columnLKZ = New Global.System.Data.DataColumn("LKZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLKZ)
            Me.columnPLZ = New Global.System.Data.DataColumn("PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLZ)
            Me.columnOrt = New Global.System.Data.DataColumn("Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrt)
            Me.columnTelefon = New Global.System.Data.DataColumn("Telefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTelefon)
            Me.column_Email = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column_Email)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnKdNr.MaxLength = 10
            Me.columnName1.MaxLength = 30
            Me.columnName2.MaxLength = 30
            Me.columnAnsprech.MaxLength = 30
            Me.columnStrasse.MaxLength = 30
            Me.columnHNr.MaxLength = 10
            Me.columnLKZ.MaxLength = 3
            Me.columnPLZ.MaxLength = 8
            Me.columnOrt.MaxLength = 30
            Me.columnTelefon.MaxLength = 30
            Me.column_Email.MaxLength = 50
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AAdressenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AAdressenRow)
        End Function
    End Class

    Partial Public Class EAdressenRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEAdressen = CType(Me.Table,EAdressenDataTable)
        End Sub
    End Class

    Public Class AuftragRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As AuftragRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As AuftragRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As AuftragRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class EAdressenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As EAdressenRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As EAdressenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As EAdressenRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class VersArtRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As VersArtRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As VersArtRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As VersArtRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class LaenderKzRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As LaenderKzRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As LaenderKzRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As LaenderKzRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Class PLZ_OrteRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PLZ_OrteRow
        Private eventAction As Global.System.Data.DataRowAction
        Public Sub New(ByVal row As PLZ_OrteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As PLZ_OrteRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
