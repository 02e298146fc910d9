Option Strict Off
Option Explicit On

Partial Public Class db_auf_off
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AuftragRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EHnr() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EHnrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EHnr in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EHnrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EAdr2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EAdr2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EAdr2 in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EAdr2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ELKZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ELKZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ELKZ in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ELKZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EPLZ() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EPLZColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EPLZ in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EPLZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EOrt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EOrtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EOrt in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EOrtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ETelefon() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ETelefonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ETelefon in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ETelefonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ETermin() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ETerminColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ETermin in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ETerminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EVon() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EVonColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EVon in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EVonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EBis() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EBisColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EBis in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EBisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EBest() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EBestColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EBest in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EBestColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PODArt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.PODArtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PODArt in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.PODArtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PODMeld() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.PODMeldColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PODMeld in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.PODMeldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EPerszu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EPerszuColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EPerszu in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EPerszuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EZustell() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EZustellColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EZustell in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EZustellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EBestschick() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EBestschickColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EBestschick in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EBestschickColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ENachn() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ENachnColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ENachn in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ENachnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ENachnWert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ENachnWertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ENachnWert in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ENachnWertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ENachnArt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ENachnArtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ENachnArt in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ENachnArtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EZuVers() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EZuVersColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EZuVers in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EZuVersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EZuWert() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.EZuWertColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte EZuWert in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.EZuWertColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Rechan() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.RechanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Rechan in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.RechanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Gewicht() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.GewichtColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gewicht in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.GewichtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Packstueck() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.PackstueckColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Packstueck in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.PackstueckColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VArt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.VArtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VArt in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.VArtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VProd() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.VProdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte VProd in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.VProdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuftDat() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.AuftDatColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte AuftDat in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.AuftDatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SendKZ() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.SendKZColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SendKZ in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.SendKZColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SendKZ2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.SendKZ2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte SendKZ2 in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.SendKZ2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotizK() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.NotizKColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NotizK in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.NotizKColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotizE() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.NotizEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte NotizE in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.NotizEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POD_Datum() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.POD_DatumColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte POD_Datum in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.POD_DatumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POD_Zeit() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.POD_ZeitColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte POD_Zeit in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.POD_ZeitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POD_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.POD_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte POD_Name in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.POD_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POD_Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.POD_StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte POD_Status in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.POD_StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Reserve() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.ReserveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Reserve in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.ReserveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property inhalt() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.inhaltColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte inhalt in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.inhaltColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Preis() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.PreisColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Preis in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.PreisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Expr1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAuftrag.Expr1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Expr1 in Tabelle Auftrag ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAuftrag.Expr1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
