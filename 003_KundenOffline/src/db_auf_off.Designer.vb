Partial Public Class db_auf_off
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AuftragDataTable
        Inherits Global.System.Data.TypedTableBase(Of AuftragRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POD_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOD_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property POD_StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOD_Status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReserveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReserve
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property inhaltColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninhalt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PreisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreis
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Expr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnExpr1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeuEngColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeuEng
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UmstText1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUmstText1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UmstText2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUmstText2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZollColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZoll
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AuftragRow
            Get
                Return CType(Me.Rows(index),AuftragRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragRowChanging As AuftragRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragRowChanged As AuftragRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragRowDeleting As AuftragRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event AuftragRowDeleted As AuftragRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddAuftragRow(ByVal row As AuftragRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddAuftragRow( _
                    ByVal ELDEDEXNr As String,  _
                    ByVal Ref1 As String,  _
                    ByVal Ref2 As String,  _
                    ByVal ANr As String,  _
                    ByVal AName As String,  _
                    ByVal AName2 As String,  _
                    ByVal AAnspr As String,  _
                    ByVal AStrasse As String,  _
                    ByVal AHnr As String,  _
                    ByVal ALKZ As String,  _
                    ByVal APLZ As String,  _
                    ByVal AOrt As String,  _
                    ByVal ATelefon As String,  _
                    ByVal ENr As String,  _
                    ByVal EName As String,  _
                    ByVal EName2 As String,  _
                    ByVal EAnspr As String,  _
                    ByVal EStrasse As String,  _
                    ByVal EHnr As String,  _
                    ByVal EAdr2 As String,  _
                    ByVal ELKZ As String,  _
                    ByVal EPLZ As String,  _
                    ByVal EOrt As String,  _
                    ByVal ETelefon As String,  _
                    ByVal ETermin As Date,  _
                    ByVal EVon As Date,  _
                    ByVal EBis As Date,  _
                    ByVal EBest As Boolean,  _
                    ByVal PODArt As String,  _
                    ByVal PODMeld As String,  _
                    ByVal EPerszu As Boolean,  _
                    ByVal EZustell As String,  _
                    ByVal EBestschick As Boolean,  _
                    ByVal ENachn As Boolean,  _
                    ByVal ENachnWert As Decimal,  _
                    ByVal ENachnArt As String,  _
                    ByVal EZuVers As Boolean,  _
                    ByVal EZuWert As Decimal,  _
                    ByVal Rechan As String,  _
                    ByVal Gewicht As Decimal,  _
                    ByVal Packstueck As Integer,  _
                    ByVal VArt As String,  _
                    ByVal VProd As String,  _
                    ByVal AuftDat As Date,  _
                    ByVal SendKZ As Boolean,  _
                    ByVal SendKZ2 As Boolean,  _
                    ByVal NotizK As String,  _
                    ByVal NotizE As String,  _
                    ByVal POD_Datum As Date,  _
                    ByVal POD_Zeit As Date,  _
                    ByVal POD_Name As String,  _
                    ByVal POD_Status As String,  _
                    ByVal Reserve As String,  _
                    ByVal inhalt As String,  _
                    ByVal Preis As Double,  _
                    ByVal Expr1 As String,  _
                    ByVal DeuEng As Boolean,  _
                    ByVal Email As String,  _
                    ByVal UmstText1 As String,  _
                    ByVal UmstText2 As String,  _
                    ByVal Zoll As String) As AuftragRow
            Dim rowAuftragRow As AuftragRow = CType(Me.NewRow,AuftragRow)
            Dim columnValuesArray() As Object = New Object() {ELDEDEXNr, Ref1, Ref2, ANr, AName, AName2, AAnspr, AStrasse, AHnr, ALKZ, APLZ, AOrt, ATelefon, ENr, EName, EName2, EAnspr, EStrasse, EHnr, EAdr2, ELKZ, EPLZ, EOrt, ETelefon, ETermin, EVon, EBis, EBest, PODArt, PODMeld, EPerszu, EZustell, EBestschick, ENachn, ENachnWert, ENachnArt, EZuVers, EZuWert, Rechan, Gewicht, Packstueck, VArt, VProd, AuftDat, SendKZ, SendKZ2, NotizK, NotizE, POD_Datum, POD_Zeit, POD_Name, POD_Status, Reserve, inhalt, Preis, Expr1, DeuEng, Email, UmstText1, UmstText2, Zoll}
            rowAuftragRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAuftragRow)
            Return rowAuftragRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByELDEDEXNr(ByVal ELDEDEXNr As String) As AuftragRow
            Return CType(Me.Rows.Find(New Object() {ELDEDEXNr}),AuftragRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AuftragDataTable = CType(MyBase.Clone,AuftragDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AuftragDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnELDEDEXNr = MyBase.Columns("MEXNr")
            Me.columnRef1 = MyBase.Columns("Ref1")
            Me.columnRef2 = MyBase.Columns("Ref2")
            Me.columnANr = MyBase.Columns("ANr")
            Me.columnAName = MyBase.Columns("AName")
            Me.columnAName2 = MyBase.Columns("AName2")
            Me.columnAAnspr = MyBase.Columns("AAnspr")
            Me.columnAStrasse = MyBase.Columns("AStrasse")
            Me.columnAHnr = MyBase.Columns("AHnr")
            Me.columnALKZ = MyBase.Columns("ALKZ")
            Me.columnAPLZ = MyBase.Columns("APLZ")
            Me.columnAOrt = MyBase.Columns("AOrt")
            Me.columnATelefon = MyBase.Columns("ATelefon")
            Me.columnENr = MyBase.Columns("ENr")
            Me.columnEName = MyBase.Columns("EName")
            Me.columnEName2 = MyBase.Columns("EName2")
            Me.columnEAnspr = MyBase.Columns("EAnspr")
            Me.columnEStrasse = MyBase.Columns("EStrasse")
            Me.columnEHnr = MyBase.Columns("EHnr")
            Me.columnEAdr2 = MyBase.Columns("EAdr2")
            Me.columnELKZ = MyBase.Columns("ELKZ")
            Me.columnEPLZ = MyBase.Columns("EPLZ")
            Me.columnEOrt = MyBase.Columns("EOrt")
            Me.columnETelefon = MyBase.Columns("ETelefon")
            Me.columnETermin = MyBase.Columns("ETermin")
            Me.columnEVon = MyBase.Columns("EVon")
            Me.columnEBis = MyBase.Columns("EBis")
            Me.columnEBest = MyBase.Columns("EBest")
            Me.columnPODArt = MyBase.Columns("PODArt")
            Me.columnPODMeld = MyBase.Columns("PODMeld")
            Me.columnEPerszu = MyBase.Columns("EPerszu")
            Me.columnEZustell = MyBase.Columns("EZustell")
            Me.columnEBestschick = MyBase.Columns("EBestschick")
            Me.columnENachn = MyBase.Columns("ENachn")
            Me.columnENachnWert = MyBase.Columns("ENachnWert")
            Me.columnENachnArt = MyBase.Columns("ENachnArt")
            Me.columnEZuVers = MyBase.Columns("EZuVers")
            Me.columnEZuWert = MyBase.Columns("EZuWert")
            Me.columnRechan = MyBase.Columns("Rechan")
            Me.columnGewicht = MyBase.Columns("Gewicht")
            Me.columnPackstueck = MyBase.Columns("Packstueck")
            Me.columnVArt = MyBase.Columns("VArt")
            Me.columnVProd = MyBase.Columns("VProd")
            Me.columnAuftDat = MyBase.Columns("AuftDat")
            Me.columnSendKZ = MyBase.Columns("SendKZ")
            Me.columnSendKZ2 = MyBase.Columns("SendKZ2")
            Me.columnNotizK = MyBase.Columns("NotizK")
            Me.columnNotizE = MyBase.Columns("NotizE")
            Me.columnPOD_Datum = MyBase.Columns("POD_Datum")
            Me.columnPOD_Zeit = MyBase.Columns("POD_Zeit")
            Me.columnPOD_Name = MyBase.Columns("POD_Name")
            Me.columnPOD_Status = MyBase.Columns("POD_Status")
            Me.columnReserve = MyBase.Columns("Reserve")
            Me.columninhalt = MyBase.Columns("inhalt")
            Me.columnPreis = MyBase.Columns("Preis")
            Me.columnExpr1 = MyBase.Columns("Expr1")
            Me.columnDeuEng = MyBase.Columns("DeuEng")
            Me.columnEmail = MyBase.Columns("Email")
            Me.columnUmstText1 = MyBase.Columns("UmstText1")
            Me.columnUmstText2 = MyBase.Columns("UmstText2")
            Me.columnZoll = MyBase.Columns("Zoll")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnELDEDEXNr = New Global.System.Data.DataColumn("MEXNr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELDEDEXNr)
            Me.columnRef1 = New Global.System.Data.DataColumn("Ref1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef1)
            Me.columnRef2 = New Global.System.Data.DataColumn("Ref2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRef2)
            Me.columnANr = New Global.System.Data.DataColumn("ANr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANr)
            Me.columnAName = New Global.System.Data.DataColumn("AName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAName)
            Me.columnAName2 = New Global.System.Data.DataColumn("AName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAName2)
            Me.columnAAnspr = New Global.System.Data.DataColumn("AAnspr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAAnspr)
            Me.columnAStrasse = New Global.System.Data.DataColumn("AStrasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAStrasse)
            Me.columnAHnr = New Global.System.Data.DataColumn("AHnr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAHnr)
            Me.columnALKZ = New Global.System.Data.DataColumn("ALKZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnALKZ)
            Me.columnAPLZ = New Global.System.Data.DataColumn("APLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPLZ)
            Me.columnAOrt = New Global.System.Data.DataColumn("AOrt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAOrt)
            Me.columnATelefon = New Global.System.Data.DataColumn("ATelefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnATelefon)
            Me.columnENr = New Global.System.Data.DataColumn("ENr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENr)
            Me.columnEName = New Global.System.Data.DataColumn("EName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEName)
            Me.columnEName2 = New Global.System.Data.DataColumn("EName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEName2)
            Me.columnEAnspr = New Global.System.Data.DataColumn("EAnspr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEAnspr)
            Me.columnEStrasse = New Global.System.Data.DataColumn("EStrasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEStrasse)
            Me.columnEHnr = New Global.System.Data.DataColumn("EHnr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEHnr)
            Me.columnEAdr2 = New Global.System.Data.DataColumn("EAdr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEAdr2)
            Me.columnELKZ = New Global.System.Data.DataColumn("ELKZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnELKZ)
            Me.columnEPLZ = New Global.System.Data.DataColumn("EPLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPLZ)
            Me.columnEOrt = New Global.System.Data.DataColumn("EOrt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEOrt)
            Me.columnETelefon = New Global.System.Data.DataColumn("ETelefon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnETelefon)
            Me.columnETermin = New Global.System.Data.DataColumn("ETermin", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnETermin)
            Me.columnEVon = New Global.System.Data.DataColumn("EVon", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEVon)
            Me.columnEBis = New Global.System.Data.DataColumn("EBis", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEBis)
            Me.columnEBest = New Global.System.Data.DataColumn("EBest", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEBest)
            Me.columnPODArt = New Global.System.Data.DataColumn("PODArt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPODArt)
            Me.columnPODMeld = New Global.System.Data.DataColumn("PODMeld", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPODMeld)
            Me.columnEPerszu = New Global.System.Data.DataColumn("EPerszu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEPerszu)
            Me.columnEZustell = New Global.System.Data.DataColumn("EZustell", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEZustell)
            Me.columnEBestschick = New Global.System.Data.DataColumn("EBestschick", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEBestschick)
            Me.columnENachn = New Global.System.Data.DataColumn("ENachn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENachn)
            Me.columnENachnWert = New Global.System.Data.DataColumn("ENachnWert", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENachnWert)
            Me.columnENachnArt = New Global.System.Data.DataColumn("ENachnArt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnENachnArt)
            Me.columnEZuVers = New Global.System.Data.DataColumn("EZuVers", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEZuVers)
            Me.columnEZuWert = New Global.System.Data.DataColumn("EZuWert", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEZuWert)
            Me.columnRechan = New Global.System.Data.DataColumn("Rechan", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRechan)
            Me.columnGewicht = New Global.System.Data.DataColumn("Gewicht", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGewicht)
            Me.columnPackstueck = New Global.System.Data.DataColumn("Packstueck", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackstueck)
            Me.columnVArt = New Global.System.Data.DataColumn("VArt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVArt)
            Me.columnVProd = New Global.System.Data.DataColumn("VProd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVProd)
            Me.columnAuftDat = New Global.System.Data.DataColumn("AuftDat", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuftDat)
            Me.columnSendKZ = New Global.System.Data.DataColumn("SendKZ", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendKZ)
            Me.columnSendKZ2 = New Global.System.Data.DataColumn("SendKZ2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSendKZ2)
            Me.columnNotizK = New Global.System.Data.DataColumn("NotizK", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotizK)
            Me.columnNotizE = New Global.System.Data.DataColumn("NotizE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNotizE)
            Me.columnPOD_Datum = New Global.System.Data.DataColumn("POD_Datum", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOD_Datum)
            Me.columnPOD_Zeit = New Global.System.Data.DataColumn("POD_Zeit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOD_Zeit)
            Me.columnPOD_Name = New Global.System.Data.DataColumn("POD_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOD_Name)
            Me.columnPOD_Status = New Global.System.Data.DataColumn("POD_Status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOD_Status)
            Me.columnReserve = New Global.System.Data.DataColumn("Reserve", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReserve)
            Me.columninhalt = New Global.System.Data.DataColumn("inhalt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninhalt)
            Me.columnPreis = New Global.System.Data.DataColumn("Preis", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreis)
            Me.columnExpr1 = New Global.System.Data.DataColumn("Expr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExpr1)
            Me.columnDeuEng = New Global.System.Data.DataColumn("DeuEng", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeuEng)
            Me.columnEmail = New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmail)
            Me.columnUmstText1 = New Global.System.Data.DataColumn("UmstText1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmstText1)
            Me.columnUmstText2 = New Global.System.Data.DataColumn("UmstText2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUmstText2)
            Me.columnZoll = New Global.System.Data.DataColumn("Zoll", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZoll)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnELDEDEXNr}, true))
            Me.columnELDEDEXNr.AllowDBNull = false
            Me.columnELDEDEXNr.Unique = true
            Me.columnELDEDEXNr.MaxLength = 20
            Me.columnRef1.MaxLength = 20
            Me.columnRef2.MaxLength = 20
            Me.columnANr.MaxLength = 10
            Me.columnAName.MaxLength = 30
            Me.columnAName2.MaxLength = 30
            Me.columnAAnspr.MaxLength = 30
            Me.columnAStrasse.MaxLength = 30
            Me.columnAHnr.MaxLength = 10
            Me.columnALKZ.MaxLength = 3
            Me.columnAPLZ.MaxLength = 8
            Me.columnAOrt.MaxLength = 30
            Me.columnATelefon.MaxLength = 30
            Me.columnENr.MaxLength = 30
            Me.columnEName.MaxLength = 30
            Me.columnEName2.MaxLength = 30
            Me.columnEAnspr.MaxLength = 30
            Me.columnEStrasse.MaxLength = 30
            Me.columnEHnr.MaxLength = 10
            Me.columnEAdr2.MaxLength = 30
            Me.columnELKZ.MaxLength = 3
            Me.columnEPLZ.MaxLength = 10
            Me.columnEOrt.MaxLength = 30
            Me.columnETelefon.MaxLength = 30
            Me.columnPODArt.MaxLength = 15
            Me.columnPODMeld.MaxLength = 30
            Me.columnEZustell.MaxLength = 30
            Me.columnENachnArt.MaxLength = 30
            Me.columnRechan.MaxLength = 50
            Me.columnVArt.MaxLength = 50
            Me.columnVProd.MaxLength = 50
            Me.columnNotizK.MaxLength = 90
            Me.columnNotizE.MaxLength = 90
            Me.columnPOD_Name.MaxLength = 50
            Me.columnPOD_Status.MaxLength = 50
            Me.columnReserve.MaxLength = 50
            Me.columninhalt.MaxLength = 50
            Me.columnExpr1.MaxLength = 50
            Me.columnEmail.MaxLength = 50
            Me.columnZoll.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewAuftragRow() As AuftragRow
            Return CType(Me.NewRow,AuftragRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AuftragRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AuftragRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AuftragRowChangedEvent) Is Nothing) Then
                RaiseEvent AuftragRowChanged(Me, New AuftragRowChangeEvent(CType(e.Row,AuftragRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AuftragRowChangingEvent) Is Nothing) Then
                RaiseEvent AuftragRowChanging(Me, New AuftragRowChangeEvent(CType(e.Row,AuftragRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AuftragRowDeletedEvent) Is Nothing) Then
                RaiseEvent AuftragRowDeleted(Me, New AuftragRowChangeEvent(CType(e.Row,AuftragRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AuftragRowDeletingEvent) Is Nothing) Then
                RaiseEvent AuftragRowDeleting(Me, New AuftragRowChangeEvent(CType(e.Row,AuftragRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveAuftragRow(ByVal row As AuftragRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
