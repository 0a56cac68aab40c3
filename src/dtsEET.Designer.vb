Option Strict Off
Option Explicit On

Partial Public Class dtsEET
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblPodaniDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblPodaniRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property zakl_dan3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnzakl_dan3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dan3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndan3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cest_sluzbaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncest_sluzba
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pouzit_zboz1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpouzit_zboz1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pouzit_zboz2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpouzit_zboz2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pouzit_zboz3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnpouzit_zboz3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property urceno_cerp_zustColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnurceno_cerp_zust
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property cerp_zuctColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncerp_zuct
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property rezimColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrezim
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property uidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property pkpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpkp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property bkpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnbkp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fikColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfik
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property messageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dat_odeslaniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndat_odeslani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dat_prijetiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndat_prijeti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property img_StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimg_Status
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property typ_podaniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntyp_podani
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblPodaniRow
            Get
                Return CType(Me.Rows(index),tblPodaniRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblPodaniRowChanging As tblPodaniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblPodaniRowChanged As tblPodaniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblPodaniRowDeleting As tblPodaniRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblPodaniRowDeleted As tblPodaniRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblPodaniRow(ByVal row As tblPodaniRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblPodaniRow( _
                    ByVal id_cert As String,  _
                    ByVal prvnizaslani As String,  _
                    ByVal overeni As String,  _
                    ByVal dic_popl As String,  _
                    ByVal dic_poverujiciho As String,  _
                    ByVal id_provoz As Integer,  _
                    ByVal id_pokl As String,  _
                    ByVal porad_cis As String,  _
                    ByVal dat_trzby As Date,  _
                    ByVal celk_trzba As Decimal,  _
                    ByVal zakl_nepodl_dph As Decimal,  _
                    ByVal zakl_dan1 As Decimal,  _
                    ByVal dan1 As Decimal,  _
                    ByVal zakl_dan2 As Decimal,  _
                    ByVal dan2 As Decimal,  _
                    ByVal zakl_dan3 As Decimal,  _
                    ByVal dan3 As Decimal,  _
                    ByVal cest_sluzba As Decimal,  _
                    ByVal pouzit_zboz1 As Decimal,  _
                    ByVal pouzit_zboz2 As Decimal,  _
                    ByVal pouzit_zboz3 As Decimal,  _
                    ByVal urceno_cerp_zust As Decimal,  _
                    ByVal cerp_zuct As Decimal,  _
                    ByVal rezim As String,  _
                    ByVal uid As String,  _
                    ByVal pkp As String,  _
                    ByVal bkp As String,  _
                    ByVal fik As String,  _
                    ByVal status As String,  _
                    ByVal message As String,  _
                    ByVal dat_odeslani As Date,  _
                    ByVal dat_prijeti As Date,  _
                    ByVal img_Status As Byte,  _
                    ByVal typ_podani As String) As tblPodaniRow
            Dim rowtblPodaniRow As tblPodaniRow = CType(Me.NewRow,tblPodaniRow)
            Dim columnValuesArray() As Object = New Object() {id_cert, prvnizaslani, overeni, dic_popl, dic_poverujiciho, id_provoz, id_pokl, porad_cis, dat_trzby, celk_trzba, zakl_nepodl_dph, zakl_dan1, dan1, zakl_dan2, dan2, zakl_dan3, dan3, cest_sluzba, pouzit_zboz1, pouzit_zboz2, pouzit_zboz3, urceno_cerp_zust, cerp_zuct, rezim, uid, pkp, bkp, fik, status, message, dat_odeslani, dat_prijeti, img_Status, typ_podani}
            rowtblPodaniRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblPodaniRow)
            Return rowtblPodaniRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblPodaniDataTable = CType(MyBase.Clone,tblPodaniDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblPodaniDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid_cert = MyBase.Columns("id_cert")
            Me.columnprvnizaslani = MyBase.Columns("prvnizaslani")
            Me.columnovereni = MyBase.Columns("overeni")
            Me.columndic_popl = MyBase.Columns("dic_popl")
            Me.columndic_poverujiciho = MyBase.Columns("dic_poverujiciho")
            Me.columnid_provoz = MyBase.Columns("id_provoz")
            Me.columnid_pokl = MyBase.Columns("id_pokl")
            Me.columnporad_cis = MyBase.Columns("porad_cis")
            Me.columndat_trzby = MyBase.Columns("dat_trzby")
            Me.columncelk_trzba = MyBase.Columns("celk_trzba")
            Me.columnzakl_nepodl_dph = MyBase.Columns("zakl_nepodl_dph")
            Me.columnzakl_dan1 = MyBase.Columns("zakl_dan1")
            Me.columndan1 = MyBase.Columns("dan1")
            Me.columnzakl_dan2 = MyBase.Columns("zakl_dan2")
            Me.columndan2 = MyBase.Columns("dan2")
            Me.columnzakl_dan3 = MyBase.Columns("zakl_dan3")
            Me.columndan3 = MyBase.Columns("dan3")
            Me.columncest_sluzba = MyBase.Columns("cest_sluzba")
            Me.columnpouzit_zboz1 = MyBase.Columns("pouzit_zboz1")
            Me.columnpouzit_zboz2 = MyBase.Columns("pouzit_zboz2")
            Me.columnpouzit_zboz3 = MyBase.Columns("pouzit_zboz3")
            Me.columnurceno_cerp_zust = MyBase.Columns("urceno_cerp_zust")
            Me.columncerp_zuct = MyBase.Columns("cerp_zuct")
            Me.columnrezim = MyBase.Columns("rezim")
            Me.columnuid = MyBase.Columns("uid")
            Me.columnpkp = MyBase.Columns("pkp")
            Me.columnbkp = MyBase.Columns("bkp")
            Me.columnfik = MyBase.Columns("fik")
            Me.columnstatus = MyBase.Columns("status")
            Me.columnmessage = MyBase.Columns("message")
            Me.columndat_odeslani = MyBase.Columns("dat_odeslani")
            Me.columndat_prijeti = MyBase.Columns("dat_prijeti")
            Me.columnimg_Status = MyBase.Columns("img_Status")
            Me.columntyp_podani = MyBase.Columns("typ_podani")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid_cert = New Global.System.Data.DataColumn("id_cert", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_cert)
            Me.columnprvnizaslani = New Global.System.Data.DataColumn("prvnizaslani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprvnizaslani)
            Me.columnovereni = New Global.System.Data.DataColumn("overeni", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnovereni)
            Me.columndic_popl = New Global.System.Data.DataColumn("dic_popl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndic_popl)
            Me.columndic_poverujiciho = New Global.System.Data.DataColumn("dic_poverujiciho", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndic_poverujiciho)
            Me.columnid_provoz = New Global.System.Data.DataColumn("id_provoz", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_provoz)
            Me.columnid_pokl = New Global.System.Data.DataColumn("id_pokl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_pokl)
            Me.columnporad_cis = New Global.System.Data.DataColumn("porad_cis", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporad_cis)
            Me.columndat_trzby = New Global.System.Data.DataColumn("dat_trzby", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat_trzby)
            Me.columncelk_trzba = New Global.System.Data.DataColumn("celk_trzba", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncelk_trzba)
            Me.columnzakl_nepodl_dph = New Global.System.Data.DataColumn("zakl_nepodl_dph", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzakl_nepodl_dph)
            Me.columnzakl_dan1 = New Global.System.Data.DataColumn("zakl_dan1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzakl_dan1)
            Me.columndan1 = New Global.System.Data.DataColumn("dan1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndan1)
            Me.columnzakl_dan2 = New Global.System.Data.DataColumn("zakl_dan2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzakl_dan2)
            Me.columndan2 = New Global.System.Data.DataColumn("dan2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndan2)
            Me.columnzakl_dan3 = New Global.System.Data.DataColumn("zakl_dan3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzakl_dan3)
            Me.columndan3 = New Global.System.Data.DataColumn("dan3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndan3)
            Me.columncest_sluzba = New Global.System.Data.DataColumn("cest_sluzba", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncest_sluzba)
            Me.columnpouzit_zboz1 = New Global.System.Data.DataColumn("pouzit_zboz1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpouzit_zboz1)
            Me.columnpouzit_zboz2 = New Global.System.Data.DataColumn("pouzit_zboz2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpouzit_zboz2)
            Me.columnpouzit_zboz3 = New Global.System.Data.DataColumn("pouzit_zboz3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpouzit_zboz3)
            Me.columnurceno_cerp_zust = New Global.System.Data.DataColumn("urceno_cerp_zust", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnurceno_cerp_zust)
            Me.columncerp_zuct = New Global.System.Data.DataColumn("cerp_zuct", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncerp_zuct)
            Me.columnrezim = New Global.System.Data.DataColumn("rezim", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrezim)
            Me.columnuid = New Global.System.Data.DataColumn("uid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuid)
            Me.columnpkp = New Global.System.Data.DataColumn("pkp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpkp)
            Me.columnbkp = New Global.System.Data.DataColumn("bkp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbkp)
            Me.columnfik = New Global.System.Data.DataColumn("fik", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfik)
            Me.columnstatus = New Global.System.Data.DataColumn("status", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstatus)
            Me.columnmessage = New Global.System.Data.DataColumn("message", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmessage)
            Me.columndat_odeslani = New Global.System.Data.DataColumn("dat_odeslani", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat_odeslani)
            Me.columndat_prijeti = New Global.System.Data.DataColumn("dat_prijeti", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndat_prijeti)
            Me.columnimg_Status = New Global.System.Data.DataColumn("img_Status", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimg_Status)
            Me.columntyp_podani = New Global.System.Data.DataColumn("typ_podani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntyp_podani)
            Me.columncelk_trzba.Caption = "Celková tržba"
            Me.columnzakl_nepodl_dph.Caption = "Bez daně"
            Me.columnzakl_dan1.Caption = "Základ v základní sazbě"
            Me.columndan1.Caption = "Daň v základní sazbě"
            Me.columnzakl_dan2.Caption = "Základ v 1.snížené sazbě"
            Me.columndan2.Caption = "Daň v 1.snížené sazbě"
            Me.columnzakl_dan3.Caption = "Základ v 2.snížené sazbě"
            Me.columndan3.Caption = "Daň v 2.snížené sazbě"
            Me.columncest_sluzba.Caption = "V režimu cestovní služby"
            Me.columnpouzit_zboz1.Caption = "Použ.zboží základní sazba"
            Me.columnpouzit_zboz2.Caption = "Použ.zboží 1.snížená sazba"
            Me.columnpouzit_zboz3.Caption = "Použ.zboží 2.snížená sazba"
            Me.columnurceno_cerp_zust.Caption = "Určeno k následujícímu čerpání"
            Me.columncerp_zuct.Caption = "Následné čerpání"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblPodaniRow() As tblPodaniRow
            Return CType(Me.NewRow,tblPodaniRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblPodaniRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblPodaniRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblPodaniRowChangedEvent) Is Nothing) Then
                RaiseEvent tblPodaniRowChanged(Me, New tblPodaniRowChangeEvent(CType(e.Row,tblPodaniRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblPodaniRowChangingEvent) Is Nothing) Then
                RaiseEvent tblPodaniRowChanging(Me, New tblPodaniRowChangeEvent(CType(e.Row,tblPodaniRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblPodaniRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblPodaniRowDeleted(Me, New tblPodaniRowChangeEvent(CType(e.Row,tblPodaniRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblPodaniRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblPodaniRowDeleting(Me, New tblPodaniRowChangeEvent(CType(e.Row,tblPodaniRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblPodaniRow(ByVal row As tblPodaniRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dtsEET = New dtsEET()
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
            attribute2.FixedValue = "tblPodaniDataTable"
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
    Partial Public Class tblSkupinyDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblSkupinyRow)
        
        Private columnZkratka As Global.System.Data.DataColumn
        
        Private columnPopis As Global.System.Data.DataColumn
        
        Private columnId_tblSkupiny As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblSkupiny"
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
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSkupinyRowChanging As tblSkupinyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSkupinyRowChanged As tblSkupinyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSkupinyRowDeleting As tblSkupinyRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblSkupinyRowDeleted As tblSkupinyRowChangeEventHandler
        
    End Class
    
End Class
