Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.11.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=baza_serwer;Initial Catalog=baza;User Id=sa;Password=sa_haslo;Max Pool S"& _ 
            "ize=10000;Connection Reset=true;Connect Timeout=10;")>  _
        Public Property ConnectionStringOptima() As String
            Get
                Return CType(Me("ConnectionStringOptima"),String)
            End Get
            Set
                Me("ConnectionStringOptima") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=baza_serwer;Initial Catalog=baza;User Id=sa;Password=sa_haslo;Max Pool S"& _ 
            "ize=10000;Connection Reset=true;Connect Timeout=10;")>  _
        Public Property ConneciotnStringSygnity() As String
            Get
                Return CType(Me("ConneciotnStringSygnity"),String)
            End Get
            Set
                Me("ConneciotnStringSygnity") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\tmp\test_fk\")>  _
        Public Property ExortDataDirectory() As String
            Get
                Return CType(Me("ExortDataDirectory"),String)
            End Get
            Set
                Me("ExortDataDirectory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property update() As Boolean
            Get
                Return CType(Me("update"),Boolean)
            End Get
            Set
                Me("update") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2024-01-01")>  _
        Public Property dateStart() As Date
            Get
                Return CType(Me("dateStart"),Date)
            End Get
            Set
                Me("dateStart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2024-01-31")>  _
        Public Property dateEnd() As Date
            Get
                Return CType(Me("dateEnd"),Date)
            End Get
            Set
                Me("dateEnd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("nr_fk_dokumentu")>  _
        Public Property DocNameColumn() As String
            Get
                Return CType(Me("DocNameColumn"),String)
            End Get
            Set
                Me("DocNameColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("typ_fk_dokumentu")>  _
        Public Property DocTypColumn() As String
            Get
                Return CType(Me("DocTypColumn"),String)
            End Get
            Set
                Me("DocTypColumn") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("EX")>  _
        Public Property DocDestination() As String
            Get
                Return CType(Me("DocDestination"),String)
            End Get
            Set
                Me("DocDestination") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2.00")>  _
        Public Property ExportXmlVersion() As String
            Get
                Return CType(Me("ExportXmlVersion"),String)
            End Get
            Set
                Me("ExportXmlVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("!NIEOKREŚLONY!")>  _
        Public Property DocDefaultEmtyContact() As String
            Get
                Return CType(Me("DocDefaultEmtyContact"),String)
            End Get
            Set
                Me("DocDefaultEmtyContact") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocSkipFaPar() As Boolean
            Get
                Return CType(Me("DocSkipFaPar"),Boolean)
            End Get
            Set
                Me("DocSkipFaPar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocGenWzToPar() As Boolean
            Get
                Return CType(Me("DocGenWzToPar"),Boolean)
            End Get
            Set
                Me("DocGenWzToPar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckVatSprzedaz() As Boolean
            Get
                Return CType(Me("CheckVatSprzedaz"),Boolean)
            End Get
            Set
                Me("CheckVatSprzedaz") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckVatZakup() As Boolean
            Get
                Return CType(Me("CheckVatZakup"),Boolean)
            End Get
            Set
                Me("CheckVatZakup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckInnePrzychod() As Boolean
            Get
                Return CType(Me("CheckInnePrzychod"),Boolean)
            End Get
            Set
                Me("CheckInnePrzychod") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckInneRozchod() As Boolean
            Get
                Return CType(Me("CheckInneRozchod"),Boolean)
            End Get
            Set
                Me("CheckInneRozchod") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckKasowe() As Boolean
            Get
                Return CType(Me("CheckKasowe"),Boolean)
            End Get
            Set
                Me("CheckKasowe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckRozliczenia() As Boolean
            Get
                Return CType(Me("CheckRozliczenia"),Boolean)
            End Get
            Set
                Me("CheckRozliczenia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CheckSyncContactsAll() As Boolean
            Get
                Return CType(Me("CheckSyncContactsAll"),Boolean)
            End Get
            Set
                Me("CheckSyncContactsAll") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CheckSyncContacts() As Boolean
            Get
                Return CType(Me("CheckSyncContacts"),Boolean)
            End Get
            Set
                Me("CheckSyncContacts") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DebugSaveTables() As Boolean
            Get
                Return CType(Me("DebugSaveTables"),Boolean)
            End Get
            Set
                Me("DebugSaveTables") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocFvZNumFromSource() As Boolean
            Get
                Return CType(Me("DocFvZNumFromSource"),Boolean)
            End Get
            Set
                Me("DocFvZNumFromSource") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocKbPepAxanEnable() As Boolean
            Get
                Return CType(Me("DocKbPepAxanEnable"),Boolean)
            End Get
            Set
                Me("DocKbPepAxanEnable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DocKbPepNIP() As String
            Get
                Return CType(Me("DocKbPepNIP"),String)
            End Get
            Set
                Me("DocKbPepNIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property DocKbPepSchemaLastNumer() As Integer
            Get
                Return CType(Me("DocKbPepSchemaLastNumer"),Integer)
            End Get
            Set
                Me("DocKbPepSchemaLastNumer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("KWPEP")>  _
        Public Property DocKbPepSchema() As String
            Get
                Return CType(Me("DocKbPepSchema"),String)
            End Get
            Set
                Me("DocKbPepSchema") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocCheckDoubleVat() As Boolean
            Get
                Return CType(Me("DocCheckDoubleVat"),Boolean)
            End Get
            Set
                Me("DocCheckDoubleVat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property DocRoundDigit() As Integer
            Get
                Return CType(Me("DocRoundDigit"),Integer)
            End Get
            Set
                Me("DocRoundDigit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocCheckKbDirectionsByName() As Boolean
            Get
                Return CType(Me("DocCheckKbDirectionsByName"),Boolean)
            End Get
            Set
                Me("DocCheckKbDirectionsByName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("300")>  _
        Public Property DocKbPepRegistry() As String
            Get
                Return CType(Me("DocKbPepRegistry"),String)
            End Get
            Set
                Me("DocKbPepRegistry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocKbUseGlobalDirection() As Boolean
            Get
                Return CType(Me("DocKbUseGlobalDirection"),Boolean)
            End Get
            Set
                Me("DocKbUseGlobalDirection") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKbSqlGetFp0() As Boolean
            Get
                Return CType(Me("DocKbSqlGetFp0"),Boolean)
            End Get
            Set
                Me("DocKbSqlGetFp0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocZkSqlGetFp0() As Boolean
            Get
                Return CType(Me("DocZkSqlGetFp0"),Boolean)
            End Get
            Set
                Me("DocZkSqlGetFp0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKbSkipFkorCreditTrans() As Boolean
            Get
                Return CType(Me("DocKbSkipFkorCreditTrans"),Boolean)
            End Get
            Set
                Me("DocKbSkipFkorCreditTrans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKbSkipFsCreditTrans() As Boolean
            Get
                Return CType(Me("DocKbSkipFsCreditTrans"),Boolean)
            End Get
            Set
                Me("DocKbSkipFsCreditTrans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKbSkipFzakCreditTrans() As Boolean
            Get
                Return CType(Me("DocKbSkipFzakCreditTrans"),Boolean)
            End Get
            Set
                Me("DocKbSkipFzakCreditTrans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKbSkipFzkorCreditTrans() As Boolean
            Get
                Return CType(Me("DocKbSkipFzkorCreditTrans"),Boolean)
            End Get
            Set
                Me("DocKbSkipFzkorCreditTrans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKbSkipFskorCreditTrans() As Boolean
            Get
                Return CType(Me("DocKbSkipFskorCreditTrans"),Boolean)
            End Get
            Set
                Me("DocKbSkipFskorCreditTrans") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SELECT"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT CONVERT(UNIQUEIDENTIFIER, HAS"& _ 
            "HBYTES('MD5','[REJESTR]' + '@' + d.NrDok + '@' + CONVERT(varchar, d.DokId)))) AS"& _ 
            " uid,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT '[REJESTR]') as KodStacji,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    m.Nazwa as MagNazwa,d.MagI"& _ 
            "d,dk.KontrId,k.NIP,k.Nazwa,d.DokId,d.TypDok,d.NrDok,d.Data,d.DataDod,d.Zmiana,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (d.Razem - d.PodatekMag) as WartoscNett"& _ 
            "oMag,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (d.Razem - d.Podatek) as WartoscNetto,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    d.Razem as WartoscBrutto,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    d.Ne"& _ 
            "ttoMag as WartoscNettoEw,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    d.PodatekMag as WartoscVat,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    d.Zaplacono, d.DoZaplaty, d"& _ 
            ".Razem,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    p.Tekst as FormaPlatnosci,d.TerminPlat,d.FormaPlat, DATEADD(day,d.TerminPlat,d"& _ 
            ".Data) as DataPlatnosci,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    z.PoprzedniDokId AS DokIdZwrotu,zd.NrDok AS NrDokZwrotu,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    rd.Rozliczan"& _ 
            "yDokId, (SELECT NrDok FROM Dok WHERE DokId = rd.RozliczanyDokId) AS RozliczanyNrD"& _ 
            "ok,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT Tekst FROM TekstDok WHERE DokId=d.DokId AND Znaczenie=29) AS Paragon"& _ 
            "Fv,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT Tekst FROM TekstDok WHERE DokId=d.DokId AND Znaczenie=28) AS PzFv,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT Te"& _ 
            "kst FROM TekstDok WHERE DokId=rd.RozliczanyDokId AND Znaczenie=28) AS FzFv,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    d.Kwota1,d.Kwota2,d.Kwot"& _ 
            "a3,d.Kwota4,d.Kwota5,d.Kwota6,d.Kwota7,d.Kwota8,d.Kwota9,d.Kwota10,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT Tekst FROM TekstDok WHERE DokId=d.DokId AN"& _ 
            "D Znaczenie=17) AS Tekst1,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    d.Opcja2,k.Ulica,k.Miasto,k.Kod,k.NrDomu"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM "& _ 
            "Dok AS d "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN Magazyn AS m ON m.MagId = d.MagId "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN DokKontr as dk ON dk.DokId=d.Dok"& _ 
            "Id "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN Kontrahent as k on dk.KontrId=k.KontrId "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN FormaPlatnosci as p on p.FormaPla"& _ 
            "t=d.FormaPlat"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN Zaleznosc as z on z.DokId=d.DokId"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN Dok as zd on zd.DokId=z.PoprzedniDok"& _ 
            "Id"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"LEFT JOIN Rozlicza as rd on rd.DokId = d.DokId"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"")>  _
        Public Property SqlListDocs() As String
            Get
                Return CType(Me("SqlListDocs"),String)
            End Get
            Set
                Me("SqlListDocs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("SELECT "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    SUM(p.IloscPlus) AS IloscPlus, SUM(p.IloscMinus)"& _ 
            " AS IloscMinus, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    SUM(p.Wartosc) AS WartoscNettoDok,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(SUM(p.Wartosc),2) AS WartoscNettoDo"& _ 
            "k2,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    Cast(CONVERT(DECIMAL(16,2), SUM(p.Wartosc + ((p.Wartosc  * (p.Stawka /"& _ 
            " 100))/100))) as decimal(16,2)) - ROUND(Cast(CONVERT(DECIMAL(16,3), SUM(p.Wartosc"& _ 
            " + ((p.Wartosc  * (p.Stawka / 100))/100))) - SUM(p.Wartosc) as decimal(16,3)),2) "& _ 
            "as WartoscNetto,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(Cast(CONVERT(DECIMAL(16,4), SUM(p.Wartosc + ((p.Wartosc  * (p.Stawk"& _ 
            "a / 100))/100))) as decimal(16,4)) - ROUND(Cast(CONVERT(DECIMAL(16,4), SUM(p.Wart"& _ 
            "osc + ((p.Wartosc  * (p.Stawka / 100))/100))) - SUM(p.Wartosc) as decimal(16,4)),"& _ 
            "4),2) as WartoscNetto2,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    SUM(p.CenaMag * p.IloscPlus) AS WartoscNettoEw, "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round("& _ 
            "SUM(p.CenaMag * p.IloscPlus),2) AS WartoscNettoEw2,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (Stawka /100) AS VAT,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    Stawka AS RealVAT,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    Cast(CO"& _ 
            "NVERT(DECIMAL(16,2), SUM(p.Wartosc + ((p.Wartosc  * (p.Stawka / 100))/100))) as de"& _ 
            "cimal(16,2)) as WartoscBrutto,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    Cast(ROUND(Cast(CONVERT(DECIMAL(16,3), SUM(p.Wartosc + ((p.Wartosc  *"& _ 
            " (p.Stawka / 100))/100))) - SUM(p.Wartosc) as decimal(16,3)),2) as decimal(16,2)) "& _ 
            "as PodatekVAT,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(Cast(ROUND(Cast(CONVERT(DECIMAL(16,2), SUM(p.Wartosc + ((p.Wartosc "& _ 
            " * (p.Stawka / 100))/100))) - SUM(p.Wartosc) as decimal(16,2)),2) as decimal(16,2"& _ 
            ")),2) as PodatekVAT2,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    CONVERT(DECIMAL(16,2), SUM(ROUND(p.Wartosc + ((p.Wartosc  * (p.Stawka "& _ 
            "/ 100))/100),2))) as WartoscBruttoZaokraglona,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    CONVERT(DECIMAL(16,2), SUM(ROUND(p.Wartosc + ((p.Wa"& _ 
            "rtosc  * (p.Stawka / 100))/100),2))) - SUM(p.Wartosc) as PodatekVATZaokraglona,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(CONVERT(DECIMAL("& _ 
            "16,2), SUM(ROUND(p.Wartosc + ((p.Wartosc  * (p.Stawka / 100))/100),2))) - SUM(p.W"& _ 
            "artosc),2) as PodatekVATZaokraglona2,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    Cast(CONVERT(DECIMAL(16,2), SUM(p.IloscPlus * (p.CenaDet + ((p.CenaDet "& _ 
            " * (p.Stawka / 100))/100))) ) as decimal(16,2)) AS PartiaWartoscBrutto,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    Cast(CONVERT(DECIMAL(16,2"& _ 
            "), SUM(p.IloscPlus * (p.CenaPoRab + ((p.CenaPoRab  * (p.Stawka / 100))/100))) ) as"& _ 
            " decimal(16,2)) AS PartiaWartoscBruttoPoRabacie,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    SUM(p.IloscPlus * (p.CenaDet + ((p.CenaPoRab  * (p.Stawka / 100))/100))) AS"& _ 
            " PartiaWartoscBrutto2,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(SUM(p.IloscPlus * p.CenaDet) ,2) AS PartiaWartoscNetto,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(SUM(p.IloscPlus * p.Ce"& _ 
            "naPoRab) ,2) AS PartiaWartoscNettoPoRabacie,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(Cast(CONVERT(DECIMAL(16,2), SUM(p.IloscPlu"& _ 
            "s * (p.CenaDet + ((p.CenaDet  * (p.Stawka / 100))/100)))) as decimal(16,2)) - (SUM"& _ 
            "(p.CenaDet * IloscPlus)),2) AS PartiaPodatek,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    round(Cast(CONVERT(DECIMAL(16,2), SUM(p.IloscPlus * (p.CenaPoRab + ((p.Cen"& _ 
            "aPoRab  * (p.Stawka / 100))/100)))) as decimal(16,2)) - (SUM(p.CenaPoRab * IloscPl"& _ 
            "us)),2) AS PartiaPodatekPoRabacie,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    SUM(p.CenaDet) AS WartoscDetal,"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    p.TypTowaru,"& _ 
            ""&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    (SELECT 'TOWAR') AS Opis"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"FROM PozDok AS p  "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"    WHERE DokId = [DOK_"& _ 
            "ID]  "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"GROUP BY Stawka,p.TypTowaru"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"")>  _
        Public Property SqlListDocPos() As String
            Get
                Return CType(Me("SqlListDocPos"),String)
            End Get
            Set
                Me("SqlListDocPos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocKpToKB() As Boolean
            Get
                Return CType(Me("DocKpToKB"),Boolean)
            End Get
            Set
                Me("DocKpToKB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocKwToKB() As Boolean
            Get
                Return CType(Me("DocKwToKB"),Boolean)
            End Get
            Set
                Me("DocKwToKB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKBinKB() As Boolean
            Get
                Return CType(Me("DocKBinKB"),Boolean)
            End Get
            Set
                Me("DocKBinKB") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocGenerateAutoFszJPK() As Boolean
            Get
                Return CType(Me("DocGenerateAutoFszJPK"),Boolean)
            End Get
            Set
                Me("DocGenerateAutoFszJPK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocRvsPayNotSubiectTo() As Boolean
            Get
                Return CType(Me("DocRvsPayNotSubiectTo"),Boolean)
            End Get
            Set
                Me("DocRvsPayNotSubiectTo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ConneciotnStringKK() As String
            Get
                Return CType(Me("ConneciotnStringKK"),String)
            End Get
            Set
                Me("ConneciotnStringKK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ExportHtmlReport() As Boolean
            Get
                Return CType(Me("ExportHtmlReport"),Boolean)
            End Get
            Set
                Me("ExportHtmlReport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ExportHtmlReportDir() As String
            Get
                Return CType(Me("ExportHtmlReportDir"),String)
            End Get
            Set
                Me("ExportHtmlReportDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DebugShowMessages() As Boolean
            Get
                Return CType(Me("DebugShowMessages"),Boolean)
            End Get
            Set
                Me("DebugShowMessages") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocRvsSumFromPossition() As Boolean
            Get
                Return CType(Me("DocRvsSumFromPossition"),Boolean)
            End Get
            Set
                Me("DocRvsSumFromPossition") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AppSendLogs() As Boolean
            Get
                Return CType(Me("AppSendLogs"),Boolean)
            End Get
            Set
                Me("AppSendLogs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1234")>  _
        Public Property AppSettingsPassword() As String
            Get
                Return CType(Me("AppSettingsPassword"),String)
            End Get
            Set
                Me("AppSettingsPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AppStartMinimal() As Boolean
            Get
                Return CType(Me("AppStartMinimal"),Boolean)
            End Get
            Set
                Me("AppStartMinimal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SqlConnectionDebug() As Boolean
            Get
                Return CType(Me("SqlConnectionDebug"),Boolean)
            End Get
            Set
                Me("SqlConnectionDebug") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ExportNipReplace() As Boolean
            Get
                Return CType(Me("ExportNipReplace"),Boolean)
            End Get
            Set
                Me("ExportNipReplace") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SqlCustomEnable() As Boolean
            Get
                Return CType(Me("SqlCustomEnable"),Boolean)
            End Get
            Set
                Me("SqlCustomEnable") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PA")>  _
        Public Property DocGenWzNameIN() As String
            Get
                Return CType(Me("DocGenWzNameIN"),String)
            End Get
            Set
                Me("DocGenWzNameIN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WZ")>  _
        Public Property DocGenWzNameOUT() As String
            Get
                Return CType(Me("DocGenWzNameOUT"),String)
            End Get
            Set
                Me("DocGenWzNameOUT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("PAKor")>  _
        Public Property DocGenWzkNameIN() As String
            Get
                Return CType(Me("DocGenWzkNameIN"),String)
            End Get
            Set
                Me("DocGenWzkNameIN") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("WZPK")>  _
        Public Property DocGenWzkNameOUT() As String
            Get
                Return CType(Me("DocGenWzkNameOUT"),String)
            End Get
            Set
                Me("DocGenWzkNameOUT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocGenWzpkToPar() As Boolean
            Get
                Return CType(Me("DocGenWzpkToPar"),Boolean)
            End Get
            Set
                Me("DocGenWzpkToPar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportNipReplaceInFind() As Boolean
            Get
                Return CType(Me("ExportNipReplaceInFind"),Boolean)
            End Get
            Set
                Me("ExportNipReplaceInFind") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RVskipIDK() As Boolean
            Get
                Return CType(Me("RVskipIDK"),Boolean)
            End Get
            Set
                Me("RVskipIDK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocEDKemptyDocNum() As Boolean
            Get
                Return CType(Me("DocEDKemptyDocNum"),Boolean)
            End Get
            Set
                Me("DocEDKemptyDocNum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocEDPemptyDocNum() As Boolean
            Get
                Return CType(Me("DocEDPemptyDocNum"),Boolean)
            End Get
            Set
                Me("DocEDPemptyDocNum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocEDPforceSymbol() As Boolean
            Get
                Return CType(Me("DocEDPforceSymbol"),Boolean)
            End Get
            Set
                Me("DocEDPforceSymbol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocEDKforceSymbol() As Boolean
            Get
                Return CType(Me("DocEDKforceSymbol"),Boolean)
            End Get
            Set
                Me("DocEDKforceSymbol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EDPfSymbol() As String
            Get
                Return CType(Me("EDPfSymbol"),String)
            End Get
            Set
                Me("EDPfSymbol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property EDKfSymbol() As String
            Get
                Return CType(Me("EDKfSymbol"),String)
            End Get
            Set
                Me("EDKfSymbol") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("21")>  _
        Public Property DocKbPepAxanDocs() As String
            Get
                Return CType(Me("DocKbPepAxanDocs"),String)
            End Get
            Set
                Me("DocKbPepAxanDocs") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("21")>  _
        Public Property DocKbPepAxanDocsInKw() As String
            Get
                Return CType(Me("DocKbPepAxanDocsInKw"),String)
            End Get
            Set
                Me("DocKbPepAxanDocsInKw") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocPSkip36CreditCard() As Boolean
            Get
                Return CType(Me("DocPSkip36CreditCard"),Boolean)
            End Get
            Set
                Me("DocPSkip36CreditCard") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocKBSkipAllCreditCard() As Boolean
            Get
                Return CType(Me("DocKBSkipAllCreditCard"),Boolean)
            End Get
            Set
                Me("DocKBSkipAllCreditCard") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DocKBSkip36if21group() As Boolean
            Get
                Return CType(Me("DocKBSkip36if21group"),Boolean)
            End Get
            Set
                Me("DocKBSkip36if21group") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NipOnlyActiveContacts() As Boolean
            Get
                Return CType(Me("NipOnlyActiveContacts"),Boolean)
            End Get
            Set
                Me("NipOnlyActiveContacts") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DocRvsSumFromPossitionCorrect() As Boolean
            Get
                Return CType(Me("DocRvsSumFromPossitionCorrect"),Boolean)
            End Get
            Set
                Me("DocRvsSumFromPossitionCorrect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ContactViewLastColOptima() As String
            Get
                Return CType(Me("ContactViewLastColOptima"),String)
            End Get
            Set
                Me("ContactViewLastColOptima") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ContactViewLastColPcm() As String
            Get
                Return CType(Me("ContactViewLastColPcm"),String)
            End Get
            Set
                Me("ContactViewLastColPcm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AllowExportPayToPcm() As Boolean
            Get
                Return CType(Me("AllowExportPayToPcm"),Boolean)
            End Get
            Set
                Me("AllowExportPayToPcm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportContactSelectDouble() As Boolean
            Get
                Return CType(Me("ExportContactSelectDouble"),Boolean)
            End Get
            Set
                Me("ExportContactSelectDouble") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ExportContactShowDubledInfo() As Boolean
            Get
                Return CType(Me("ExportContactShowDubledInfo"),Boolean)
            End Get
            Set
                Me("ExportContactShowDubledInfo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RVS53VATzwMod() As Boolean
            Get
                Return CType(Me("RVS53VATzwMod"),Boolean)
            End Get
            Set
                Me("RVS53VATzwMod") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AppStartHttpSrv() As Boolean
            Get
                Return CType(Me("AppStartHttpSrv"),Boolean)
            End Get
            Set
                Me("AppStartHttpSrv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RVS53VATzwModSplitPays() As Boolean
            Get
                Return CType(Me("RVS53VATzwModSplitPays"),Boolean)
            End Get
            Set
                Me("RVS53VATzwModSplitPays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=baza_serwer;Initial Catalog=baza;User Id=sa;Password=sa_haslo;Max Pool S"& _ 
            "ize=10000;Connection Reset=true;Connect Timeout=10;")>  _
        Public Property ConnectionStringRozliczenia() As String
            Get
                Return CType(Me("ConnectionStringRozliczenia"),String)
            End Get
            Set
                Me("ConnectionStringRozliczenia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ConneciotnStringGardero() As String
            Get
                Return CType(Me("ConneciotnStringGardero"),String)
            End Get
            Set
                Me("ConneciotnStringGardero") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RozliczeniaPaliwaDataOd() As Date
            Get
                Return CType(Me("RozliczeniaPaliwaDataOd"),Date)
            End Get
            Set
                Me("RozliczeniaPaliwaDataOd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RozliczeniaPaliwaDataDo() As Date
            Get
                Return CType(Me("RozliczeniaPaliwaDataDo"),Date)
            End Get
            Set
                Me("RozliczeniaPaliwaDataDo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2022-08-01")>  _
        Public Property RozliczeniaPaliwaDataAttr() As String
            Get
                Return CType(Me("RozliczeniaPaliwaDataAttr"),String)
            End Get
            Set
                Me("RozliczeniaPaliwaDataAttr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" enc"& _ 
            "oding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsd=""http://www.w3.org/2001/XMLSchem"& _ 
            "a"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>23</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <str"& _ 
            "ing>8</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>5</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>0</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>np</st"& _ 
            "ring>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property TaxList() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TaxList"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("TaxList") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
