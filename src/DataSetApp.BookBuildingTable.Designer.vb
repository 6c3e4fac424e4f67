'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class DataSetApp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DataTableAccountStockbrokerDataTable
        Inherits Global.System.Data.TypedTableBase(Of DataTableAccountStockbrokerRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DataSetApp = New DataSetApp()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DataTableAccountStockbrokerDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BookBuildingDataTable
        Inherits Global.System.Data.TypedTableBase(Of BookBuildingRow)
        
        Private columnBBID As Global.System.Data.DataColumn
        
        Private columnStockName As Global.System.Data.DataColumn
        
        Private columnMarketName As Global.System.Data.DataColumn
        
        Private columnBusiness As Global.System.Data.DataColumn
        
        Private columnPPDate As Global.System.Data.DataColumn
        
        Private columnBBRFDate As Global.System.Data.DataColumn
        
        Private columnBBTODate As Global.System.Data.DataColumn
        
        Private columnOPDate As Global.System.Data.DataColumn
        
        Private columnPEFRDate As Global.System.Data.DataColumn
        
        Private columnPETODate As Global.System.Data.DataColumn
        
        Private columnMarketDate As Global.System.Data.DataColumn
        
        Private columnOfferNumber As Global.System.Data.DataColumn
        
        Private columnSaleNumber As Global.System.Data.DataColumn
        
        Private columnOANumber As Global.System.Data.DataColumn
        
        Private columnPPFRPrice As Global.System.Data.DataColumn
        
        Private columnPPTOPrice As Global.System.Data.DataColumn
        
        Private columnOfferPrice As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnNetLinkFlag As Global.System.Data.DataColumn
        
        Private columnBBRev As Global.System.Data.DataColumn
        
        Private columnViewFlag As Global.System.Data.DataColumn
        
        Private columnUnit As Global.System.Data.DataColumn
        
        Private columnStopFlag As Global.System.Data.DataColumn
        
        Private columnForecastRank As Global.System.Data.DataColumn
        
        Private columnFCFRPriceRate As Global.System.Data.DataColumn
        
        Private columnFCTOPriceRate As Global.System.Data.DataColumn
        
        Private columnBreakingRate As Global.System.Data.DataColumn
        
        Private columnOpeningPrice As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BookBuilding"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BBIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StockNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MarketNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarketName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BusinessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusiness
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PPDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BBRFDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBRFDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BBTODateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBTODate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OPDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PEFRDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPEFRDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PETODateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPETODate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MarketDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarketDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OfferNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOfferNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SaleNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaleNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OANumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOANumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PPFRPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPFRPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PPTOPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPTOPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OfferPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOfferPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NetLinkFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetLinkFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BBRevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBBRev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ViewFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViewFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StopFlagColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStopFlag
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ForecastRankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForecastRank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FCFRPriceRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCFRPriceRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FCTOPriceRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFCTOPriceRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BreakingRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBreakingRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OpeningPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOpeningPrice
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BookBuildingRow
            Get
                Return CType(Me.Rows(index),BookBuildingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BookBuildingRowChanging As BookBuildingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BookBuildingRowChanged As BookBuildingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BookBuildingRowDeleting As BookBuildingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BookBuildingRowDeleted As BookBuildingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddBookBuildingRow(ByVal row As BookBuildingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBookBuildingRow( _
                    ByVal BBID As String,  _
                    ByVal StockName As String,  _
                    ByVal MarketName As String,  _
                    ByVal Business As String,  _
                    ByVal PPDate As String,  _
                    ByVal BBRFDate As String,  _
                    ByVal BBTODate As String,  _
                    ByVal OPDate As String,  _
                    ByVal PEFRDate As String,  _
                    ByVal PETODate As String,  _
                    ByVal MarketDate As String,  _
                    ByVal OfferNumber As String,  _
                    ByVal SaleNumber As String,  _
                    ByVal OANumber As String,  _
                    ByVal PPFRPrice As String,  _
                    ByVal PPTOPrice As String,  _
                    ByVal OfferPrice As String,  _
                    ByVal Comment As String,  _
                    ByVal NetLinkFlag As String,  _
                    ByVal BBRev As String,  _
                    ByVal ViewFlag As String,  _
                    ByVal Unit As String,  _
                    ByVal StopFlag As String,  _
                    ByVal ForecastRank As String,  _
                    ByVal FCFRPriceRate As String,  _
                    ByVal FCTOPriceRate As String,  _
                    ByVal BreakingRate As String,  _
                    ByVal OpeningPrice As String) As BookBuildingRow
            Dim rowBookBuildingRow As BookBuildingRow = CType(Me.NewRow,BookBuildingRow)
            Dim columnValuesArray() As Object = New Object() {BBID, StockName, MarketName, Business, PPDate, BBRFDate, BBTODate, OPDate, PEFRDate, PETODate, MarketDate, OfferNumber, SaleNumber, OANumber, PPFRPrice, PPTOPrice, OfferPrice, Comment, NetLinkFlag, BBRev, ViewFlag, Unit, StopFlag, ForecastRank, FCFRPriceRate, FCTOPriceRate, BreakingRate, OpeningPrice}
            rowBookBuildingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBookBuildingRow)
            Return rowBookBuildingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BookBuildingDataTable = CType(MyBase.Clone,BookBuildingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BookBuildingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBBID = MyBase.Columns("BBID")
            Me.columnStockName = MyBase.Columns("StockName")
            Me.columnMarketName = MyBase.Columns("MarketName")
            Me.columnBusiness = MyBase.Columns("Business")
            Me.columnPPDate = MyBase.Columns("PPDate")
            Me.columnBBRFDate = MyBase.Columns("BBRFDate")
            Me.columnBBTODate = MyBase.Columns("BBTODate")
            Me.columnOPDate = MyBase.Columns("OPDate")
            Me.columnPEFRDate = MyBase.Columns("PEFRDate")
            Me.columnPETODate = MyBase.Columns("PETODate")
            Me.columnMarketDate = MyBase.Columns("MarketDate")
            Me.columnOfferNumber = MyBase.Columns("OfferNumber")
            Me.columnSaleNumber = MyBase.Columns("SaleNumber")
            Me.columnOANumber = MyBase.Columns("OANumber")
            Me.columnPPFRPrice = MyBase.Columns("PPFRPrice")
            Me.columnPPTOPrice = MyBase.Columns("PPTOPrice")
            Me.columnOfferPrice = MyBase.Columns("OfferPrice")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnNetLinkFlag = MyBase.Columns("NetLinkFlag")
            Me.columnBBRev = MyBase.Columns("BBRev")
            Me.columnViewFlag = MyBase.Columns("ViewFlag")
            Me.columnUnit = MyBase.Columns("Unit")
            Me.columnStopFlag = MyBase.Columns("StopFlag")
            Me.columnForecastRank = MyBase.Columns("ForecastRank")
            Me.columnFCFRPriceRate = MyBase.Columns("FCFRPriceRate")
            Me.columnFCTOPriceRate = MyBase.Columns("FCTOPriceRate")
            Me.columnBreakingRate = MyBase.Columns("BreakingRate")
            Me.columnOpeningPrice = MyBase.Columns("OpeningPrice")
        End Sub
        
    End Class
    
End Class
