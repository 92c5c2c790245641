Option Strict Off
Option Explicit On

Partial Public Class dsImportSolroRel
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CorpDevizDataTable
        Inherits Global.System.Data.TypedTableBase(Of CorpDevizRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnDATAINT = New Global.System.Data.DataColumn("DATAINT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATAINT)
            Me.columnNR_CRT = New Global.System.Data.DataColumn("NR_CRT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNR_CRT)
            Me.columnCOD = New Global.System.Data.DataColumn("COD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOD)
            Me.columnSIM = New Global.System.Data.DataColumn("SIM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSIM)
            Me.columnCANT = New Global.System.Data.DataColumn("CANT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCANT)
            Me.columnD1 = New Global.System.Data.DataColumn("D1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD1)
            Me.columnD2 = New Global.System.Data.DataColumn("D2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnD2)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.columnPUM = New Global.System.Data.DataColumn("PUM", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUM)
            Me.columnPUMA = New Global.System.Data.DataColumn("PUMA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUMA)
            Me.columnPUU = New Global.System.Data.DataColumn("PUU", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUU)
            Me.columnFR = New Global.System.Data.DataColumn("FR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFR)
            Me.columnGR = New Global.System.Data.DataColumn("GR", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGR)
            Me.columnPLX1 = New Global.System.Data.DataColumn("PLX1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLX1)
            Me.columnMAT1 = New Global.System.Data.DataColumn("MAT1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAT1)
            Me.columnLX1 = New Global.System.Data.DataColumn("LX1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLX1)
            Me.columnR1 = New Global.System.Data.DataColumn("R1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR1)
            Me.columnPLX2 = New Global.System.Data.DataColumn("PLX2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLX2)
            Me.columnMAT2 = New Global.System.Data.DataColumn("MAT2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAT2)
            Me.columnLX2 = New Global.System.Data.DataColumn("LX2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLX2)
            Me.columnR2 = New Global.System.Data.DataColumn("R2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR2)
            Me.columnPLX3 = New Global.System.Data.DataColumn("PLX3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLX3)
            Me.columnMAT3 = New Global.System.Data.DataColumn("MAT3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAT3)
            Me.columnLX3 = New Global.System.Data.DataColumn("LX3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLX3)
            Me.columnR3 = New Global.System.Data.DataColumn("R3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnR3)
            Me.columnPMATOF = New Global.System.Data.DataColumn("PMATOF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPMATOF)
            Me.columnPMANOF = New Global.System.Data.DataColumn("PMANOF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPMANOF)
            Me.columnPUTIOF = New Global.System.Data.DataColumn("PUTIOF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUTIOF)
            Me.columnPTRAOF = New Global.System.Data.DataColumn("PTRAOF", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPTRAOF)
            Me.columnCRES21 = New Global.System.Data.DataColumn("CRES21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES21)
            Me.columnVRES21 = New Global.System.Data.DataColumn("VRES21", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES21)
            Me.columnCRES22 = New Global.System.Data.DataColumn("CRES22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES22)
            Me.columnVRES22 = New Global.System.Data.DataColumn("VRES22", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES22)
            Me.columnCRES23 = New Global.System.Data.DataColumn("CRES23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES23)
            Me.columnVRES23 = New Global.System.Data.DataColumn("VRES23", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES23)
            Me.columnCRES24 = New Global.System.Data.DataColumn("CRES24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES24)
            Me.columnVRES24 = New Global.System.Data.DataColumn("VRES24", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES24)
            Me.columnCRES25 = New Global.System.Data.DataColumn("CRES25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES25)
            Me.columnVRES25 = New Global.System.Data.DataColumn("VRES25", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES25)
            Me.columnCRES26 = New Global.System.Data.DataColumn("CRES26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES26)
            Me.columnVRES26 = New Global.System.Data.DataColumn("VRES26", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES26)
            Me.columnCRES27 = New Global.System.Data.DataColumn("CRES27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES27)
            Me.columnVRES27 = New Global.System.Data.DataColumn("VRES27", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES27)
            Me.columnCRES28 = New Global.System.Data.DataColumn("CRES28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES28)
            Me.columnVRES28 = New Global.System.Data.DataColumn("VRES28", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES28)
            Me.columnCRES29 = New Global.System.Data.DataColumn("CRES29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES29)
            Me.columnVRES29 = New Global.System.Data.DataColumn("VRES29", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES29)
            Me.columnCRES210 = New Global.System.Data.DataColumn("CRES210", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES210)
            Me.columnVRES210 = New Global.System.Data.DataColumn("VRES210", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES210)
            Me.columnCRES211 = New Global.System.Data.DataColumn("CRES211", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES211)
            Me.columnVRES211 = New Global.System.Data.DataColumn("VRES211", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES211)
            Me.columnCRES212 = New Global.System.Data.DataColumn("CRES212", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES212)
            Me.columnVRES212 = New Global.System.Data.DataColumn("VRES212", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES212)
            Me.columnCRES213 = New Global.System.Data.DataColumn("CRES213", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES213)
            Me.columnVRES213 = New Global.System.Data.DataColumn("VRES213", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES213)
            Me.columnCRES214 = New Global.System.Data.DataColumn("CRES214", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES214)
            Me.columnVRES214 = New Global.System.Data.DataColumn("VRES214", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES214)
            Me.columnCRES215 = New Global.System.Data.DataColumn("CRES215", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES215)
            Me.columnVRES215 = New Global.System.Data.DataColumn("VRES215", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES215)
            Me.columnCRES216 = New Global.System.Data.DataColumn("CRES216", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES216)
            Me.columnVRES216 = New Global.System.Data.DataColumn("VRES216", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES216)
            Me.columnCRES217 = New Global.System.Data.DataColumn("CRES217", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES217)
            Me.columnVRES217 = New Global.System.Data.DataColumn("VRES217", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES217)
            Me.columnCRES218 = New Global.System.Data.DataColumn("CRES218", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES218)
            Me.columnVRES218 = New Global.System.Data.DataColumn("VRES218", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES218)
            Me.columnCRES219 = New Global.System.Data.DataColumn("CRES219", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES219)
            Me.columnVRES219 = New Global.System.Data.DataColumn("VRES219", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES219)
            Me.columnCRES220 = New Global.System.Data.DataColumn("CRES220", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES220)
            Me.columnVRES220 = New Global.System.Data.DataColumn("VRES220", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES220)
            Me.columnCRES221 = New Global.System.Data.DataColumn("CRES221", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES221)
            Me.columnVRES221 = New Global.System.Data.DataColumn("VRES221", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES221)
            Me.columnCRES222 = New Global.System.Data.DataColumn("CRES222", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES222)
            Me.columnVRES222 = New Global.System.Data.DataColumn("VRES222", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES222)
            Me.columnCRES223 = New Global.System.Data.DataColumn("CRES223", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES223)
            Me.columnVRES223 = New Global.System.Data.DataColumn("VRES223", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES223)
            Me.columnCRES224 = New Global.System.Data.DataColumn("CRES224", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES224)
            Me.columnVRES224 = New Global.System.Data.DataColumn("VRES224", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES224)
            Me.columnCRES225 = New Global.System.Data.DataColumn("CRES225", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES225)
            Me.columnVRES225 = New Global.System.Data.DataColumn("VRES225", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES225)
            Me.columnCRES226 = New Global.System.Data.DataColumn("CRES226", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES226)
            Me.columnVRES226 = New Global.System.Data.DataColumn("VRES226", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES226)
            Me.columnCRES227 = New Global.System.Data.DataColumn("CRES227", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES227)
            Me.columnVRES227 = New Global.System.Data.DataColumn("VRES227", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES227)
            Me.columnCRES228 = New Global.System.Data.DataColumn("CRES228", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES228)
            Me.columnVRES228 = New Global.System.Data.DataColumn("VRES228", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES228)
            Me.columnCRES229 = New Global.System.Data.DataColumn("CRES229", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES229)
            Me.columnVRES229 = New Global.System.Data.DataColumn("VRES229", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES229)
            Me.columnCRES230 = New Global.System.Data.DataColumn("CRES230", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES230)
            Me.columnVRES230 = New Global.System.Data.DataColumn("VRES230", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES230)
            Me.columnCRES231 = New Global.System.Data.DataColumn("CRES231", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES231)
            Me.columnVRES231 = New Global.System.Data.DataColumn("VRES231", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES231)
            Me.columnCRES232 = New Global.System.Data.DataColumn("CRES232", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES232)
            Me.columnVRES232 = New Global.System.Data.DataColumn("VRES232", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES232)
            Me.columnCRES233 = New Global.System.Data.DataColumn("CRES233", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES233)
            Me.columnVRES233 = New Global.System.Data.DataColumn("VRES233", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES233)
            Me.columnCRES234 = New Global.System.Data.DataColumn("CRES234", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES234)
            Me.columnVRES234 = New Global.System.Data.DataColumn("VRES234", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES234)
            Me.columnCRES235 = New Global.System.Data.DataColumn("CRES235", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES235)
            Me.columnVRES235 = New Global.System.Data.DataColumn("VRES235", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES235)
            Me.columnCRES31 = New Global.System.Data.DataColumn("CRES31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES31)
            Me.columnVRES31 = New Global.System.Data.DataColumn("VRES31", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES31)
            Me.columnCRES32 = New Global.System.Data.DataColumn("CRES32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES32)
            Me.columnVRES32 = New Global.System.Data.DataColumn("VRES32", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES32)
            Me.columnCRES33 = New Global.System.Data.DataColumn("CRES33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES33)
            Me.columnVRES33 = New Global.System.Data.DataColumn("VRES33", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES33)
            Me.columnCRES34 = New Global.System.Data.DataColumn("CRES34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES34)
            Me.columnVRES34 = New Global.System.Data.DataColumn("VRES34", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES34)
            Me.columnCRES35 = New Global.System.Data.DataColumn("CRES35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES35)
            Me.columnVRES35 = New Global.System.Data.DataColumn("VRES35", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES35)
            Me.columnCRES36 = New Global.System.Data.DataColumn("CRES36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES36)
            Me.columnVRES36 = New Global.System.Data.DataColumn("VRES36", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES36)
            Me.columnCRES37 = New Global.System.Data.DataColumn("CRES37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES37)
            Me.columnVRES37 = New Global.System.Data.DataColumn("VRES37", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES37)
            Me.columnCRES38 = New Global.System.Data.DataColumn("CRES38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES38)
            Me.columnVRES38 = New Global.System.Data.DataColumn("VRES38", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES38)
            Me.columnCRES39 = New Global.System.Data.DataColumn("CRES39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES39)
            Me.columnVRES39 = New Global.System.Data.DataColumn("VRES39", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES39)
            Me.columnCRES310 = New Global.System.Data.DataColumn("CRES310", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES310)
            Me.columnVRES310 = New Global.System.Data.DataColumn("VRES310", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES310)
            Me.columnCRES311 = New Global.System.Data.DataColumn("CRES311", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES311)
            Me.columnVRES311 = New Global.System.Data.DataColumn("VRES311", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES311)
            Me.columnCRES312 = New Global.System.Data.DataColumn("CRES312", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES312)
            Me.columnVRES312 = New Global.System.Data.DataColumn("VRES312", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES312)
            Me.columnCRES313 = New Global.System.Data.DataColumn("CRES313", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES313)
            Me.columnVRES313 = New Global.System.Data.DataColumn("VRES313", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES313)
            Me.columnCRES314 = New Global.System.Data.DataColumn("CRES314", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES314)
            Me.columnVRES314 = New Global.System.Data.DataColumn("VRES314", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES314)
            Me.columnCRES315 = New Global.System.Data.DataColumn("CRES315", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES315)
            Me.columnVRES315 = New Global.System.Data.DataColumn("VRES315", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES315)
            Me.columnCRES316 = New Global.System.Data.DataColumn("CRES316", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES316)
            Me.columnVRES316 = New Global.System.Data.DataColumn("VRES316", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES316)
            Me.columnCRES317 = New Global.System.Data.DataColumn("CRES317", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES317)
            Me.columnVRES317 = New Global.System.Data.DataColumn("VRES317", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES317)
            Me.columnCRES318 = New Global.System.Data.DataColumn("CRES318", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES318)
            Me.columnVRES318 = New Global.System.Data.DataColumn("VRES318", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES318)
            Me.columnCRES319 = New Global.System.Data.DataColumn("CRES319", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES319)
            Me.columnVRES319 = New Global.System.Data.DataColumn("VRES319", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES319)
            Me.columnCRES320 = New Global.System.Data.DataColumn("CRES320", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES320)
            Me.columnVRES320 = New Global.System.Data.DataColumn("VRES320", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES320)
            Me.columnCRES321 = New Global.System.Data.DataColumn("CRES321", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES321)
            Me.columnVRES321 = New Global.System.Data.DataColumn("VRES321", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES321)
            Me.columnCRES322 = New Global.System.Data.DataColumn("CRES322", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES322)
            Me.columnVRES322 = New Global.System.Data.DataColumn("VRES322", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES322)
            Me.columnCRES323 = New Global.System.Data.DataColumn("CRES323", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES323)
            Me.columnVRES323 = New Global.System.Data.DataColumn("VRES323", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES323)
            Me.columnCRES324 = New Global.System.Data.DataColumn("CRES324", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES324)
            Me.columnVRES324 = New Global.System.Data.DataColumn("VRES324", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES324)
            Me.columnCRES325 = New Global.System.Data.DataColumn("CRES325", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES325)
            Me.columnVRES325 = New Global.System.Data.DataColumn("VRES325", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES325)
            Me.columnCRES41 = New Global.System.Data.DataColumn("CRES41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES41)
            Me.columnVRES41 = New Global.System.Data.DataColumn("VRES41", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES41)
            Me.columnCRES42 = New Global.System.Data.DataColumn("CRES42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES42)
            Me.columnVRES42 = New Global.System.Data.DataColumn("VRES42", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES42)
            Me.columnCRES43 = New Global.System.Data.DataColumn("CRES43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES43)
            Me.columnVRES43 = New Global.System.Data.DataColumn("VRES43", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES43)
            Me.columnCRES44 = New Global.System.Data.DataColumn("CRES44", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES44)
            Me.columnVRES44 = New Global.System.Data.DataColumn("VRES44", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES44)
            Me.columnCRES45 = New Global.System.Data.DataColumn("CRES45", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES45)
            Me.columnVRES45 = New Global.System.Data.DataColumn("VRES45", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES45)
            Me.columnCRES46 = New Global.System.Data.DataColumn("CRES46", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES46)
            Me.columnVRES46 = New Global.System.Data.DataColumn("VRES46", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES46)
            Me.columnCRES47 = New Global.System.Data.DataColumn("CRES47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES47)
            Me.columnVRES47 = New Global.System.Data.DataColumn("VRES47", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES47)
            Me.columnCRES48 = New Global.System.Data.DataColumn("CRES48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES48)
            Me.columnVRES48 = New Global.System.Data.DataColumn("VRES48", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES48)
            Me.columnCRES49 = New Global.System.Data.DataColumn("CRES49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES49)
            Me.columnVRES49 = New Global.System.Data.DataColumn("VRES49", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES49)
            Me.columnCRES410 = New Global.System.Data.DataColumn("CRES410", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES410)
            Me.columnVRES410 = New Global.System.Data.DataColumn("VRES410", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES410)
            Me.columnCRES411 = New Global.System.Data.DataColumn("CRES411", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES411)
            Me.columnVRES411 = New Global.System.Data.DataColumn("VRES411", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES411)
            Me.columnCRES412 = New Global.System.Data.DataColumn("CRES412", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES412)
            Me.columnVRES412 = New Global.System.Data.DataColumn("VRES412", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES412)
            Me.columnCRES413 = New Global.System.Data.DataColumn("CRES413", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES413)
            Me.columnVRES413 = New Global.System.Data.DataColumn("VRES413", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES413)
            Me.columnCRES414 = New Global.System.Data.DataColumn("CRES414", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES414)
            Me.columnVRES414 = New Global.System.Data.DataColumn("VRES414", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES414)
            Me.columnCRES415 = New Global.System.Data.DataColumn("CRES415", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES415)
            Me.columnVRES415 = New Global.System.Data.DataColumn("VRES415", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES415)
            Me.columnCRES416 = New Global.System.Data.DataColumn("CRES416", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES416)
            Me.columnVRES416 = New Global.System.Data.DataColumn("VRES416", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES416)
            Me.columnCRES417 = New Global.System.Data.DataColumn("CRES417", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES417)
            Me.columnVRES417 = New Global.System.Data.DataColumn("VRES417", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES417)
            Me.columnCRES418 = New Global.System.Data.DataColumn("CRES418", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES418)
            Me.columnVRES418 = New Global.System.Data.DataColumn("VRES418", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES418)
            Me.columnCRES419 = New Global.System.Data.DataColumn("CRES419", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES419)
            Me.columnVRES419 = New Global.System.Data.DataColumn("VRES419", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES419)
            Me.columnCRES420 = New Global.System.Data.DataColumn("CRES420", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES420)
            Me.columnVRES420 = New Global.System.Data.DataColumn("VRES420", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES420)
            Me.columnCRES421 = New Global.System.Data.DataColumn("CRES421", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES421)
            Me.columnVRES421 = New Global.System.Data.DataColumn("VRES421", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES421)
            Me.columnCRES422 = New Global.System.Data.DataColumn("CRES422", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES422)
            Me.columnVRES422 = New Global.System.Data.DataColumn("VRES422", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES422)
            Me.columnCRES423 = New Global.System.Data.DataColumn("CRES423", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES423)
            Me.columnVRES423 = New Global.System.Data.DataColumn("VRES423", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES423)
            Me.columnCRES424 = New Global.System.Data.DataColumn("CRES424", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES424)
            Me.columnVRES424 = New Global.System.Data.DataColumn("VRES424", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES424)
            Me.columnCRES425 = New Global.System.Data.DataColumn("CRES425", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRES425)
            Me.columnVRES425 = New Global.System.Data.DataColumn("VRES425", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVRES425)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDATAINT, Me.columnNR_CRT}, true))
            Me.columnDATAINT.AllowDBNull = false
            Me.columnDATAINT.MaxLength = 8
            Me.columnNR_CRT.AllowDBNull = false
            Me.columnCOD.MaxLength = 10
            Me.columnSIM.MaxLength = 12
            Me.columnD1.MaxLength = 50
            Me.columnD2.MaxLength = 50
            Me.columnUM.MaxLength = 7
            Me.columnPLX1.MaxLength = 4
            Me.columnMAT1.MaxLength = 7
            Me.columnLX1.MaxLength = 5
            Me.columnPLX2.MaxLength = 4
            Me.columnMAT2.MaxLength = 7
            Me.columnLX2.MaxLength = 5
            Me.columnPLX3.MaxLength = 4
            Me.columnMAT3.MaxLength = 7
            Me.columnLX3.MaxLength = 5
            Me.columnCRES21.MaxLength = 7
            Me.columnCRES22.MaxLength = 7
            Me.columnCRES23.MaxLength = 7
            Me.columnCRES24.MaxLength = 7
            Me.columnCRES25.MaxLength = 7
            Me.columnCRES26.MaxLength = 7
            Me.columnCRES27.MaxLength = 7
            Me.columnCRES28.MaxLength = 7
            Me.columnCRES29.MaxLength = 7
            Me.columnCRES210.MaxLength = 7
            Me.columnCRES211.MaxLength = 7
            Me.columnCRES212.MaxLength = 7
            Me.columnCRES213.MaxLength = 7
            Me.columnCRES214.MaxLength = 7
            Me.columnCRES215.MaxLength = 7
            Me.columnCRES216.MaxLength = 7
            Me.columnCRES217.MaxLength = 7
            Me.columnCRES218.MaxLength = 7
            Me.columnCRES219.MaxLength = 7
            Me.columnCRES220.MaxLength = 7
            Me.columnCRES221.MaxLength = 7
            Me.columnCRES222.MaxLength = 7
            Me.columnCRES223.MaxLength = 7
            Me.columnCRES224.MaxLength = 7
            Me.columnCRES225.MaxLength = 7
            Me.columnCRES226.MaxLength = 7
            Me.columnCRES227.MaxLength = 7
            Me.columnCRES228.MaxLength = 7
            Me.columnCRES229.MaxLength = 7
            Me.columnCRES230.MaxLength = 7
            Me.columnCRES231.MaxLength = 7
            Me.columnCRES232.MaxLength = 7
            Me.columnCRES233.MaxLength = 7
            Me.columnCRES234.MaxLength = 7
            Me.columnCRES235.MaxLength = 7
            Me.columnCRES31.MaxLength = 7
            Me.columnCRES32.MaxLength = 7
            Me.columnCRES33.MaxLength = 7
            Me.columnCRES34.MaxLength = 7
            Me.columnCRES35.MaxLength = 7
            Me.columnCRES36.MaxLength = 7
            Me.columnCRES37.MaxLength = 7
            Me.columnCRES38.MaxLength = 7
            Me.columnCRES39.MaxLength = 7
            Me.columnCRES310.MaxLength = 7
            Me.columnCRES311.MaxLength = 7
            Me.columnCRES312.MaxLength = 7
            Me.columnCRES313.MaxLength = 7
            Me.columnCRES314.MaxLength = 7
            Me.columnCRES315.MaxLength = 7
            Me.columnCRES316.MaxLength = 7
            Me.columnCRES317.MaxLength = 7
            Me.columnCRES318.MaxLength = 7
            Me.columnCRES319.MaxLength = 7
            Me.columnCRES320.MaxLength = 7
            Me.columnCRES321.MaxLength = 7
            Me.columnCRES322.MaxLength = 7
            Me.columnCRES323.MaxLength = 7
            Me.columnCRES324.MaxLength = 7
            Me.columnCRES325.MaxLength = 7
            Me.columnCRES41.MaxLength = 7
            Me.columnCRES42.MaxLength = 7
            Me.columnCRES43.MaxLength = 7
            Me.columnCRES44.MaxLength = 7
            Me.columnCRES45.MaxLength = 7
            Me.columnCRES46.MaxLength = 7
            Me.columnCRES47.MaxLength = 7
            Me.columnCRES48.MaxLength = 7
            Me.columnCRES49.MaxLength = 7
            Me.columnCRES410.MaxLength = 7
            Me.columnCRES411.MaxLength = 7
            Me.columnCRES412.MaxLength = 7
            Me.columnCRES413.MaxLength = 7
            Me.columnCRES414.MaxLength = 7
            Me.columnCRES415.MaxLength = 7
            Me.columnCRES416.MaxLength = 7
            Me.columnCRES417.MaxLength = 7
            Me.columnCRES418.MaxLength = 7
            Me.columnCRES419.MaxLength = 7
            Me.columnCRES420.MaxLength = 7
            Me.columnCRES421.MaxLength = 7
            Me.columnCRES422.MaxLength = 7
            Me.columnCRES423.MaxLength = 7
            Me.columnCRES424.MaxLength = 7
            Me.columnCRES425.MaxLength = 7
        End Sub
        
    End Class
    
End Class
