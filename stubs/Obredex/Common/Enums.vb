' Stand-in for the vendor library ObredexCommon: enums (numeric values are stored in the database).
Namespace ObredexCommon.Obredex.Enums
    ''' <summary>Modules; the number is stored in BANFISKAYNAK, BANHARKAYNAK, SIRLOGMODUL and the stand-in's own tables.</summary>
    Public Enum Moduller
        Muhasebe = 1
        Carici = 2
        Banka = 3
        BankaHesabi = 4
        BankaFis = 5
        BankaFisi = 6
        Cariler = 7
        CariKart = 8
        Tanimlamalar_BankaSube = 9
    End Enum

    ''' <summary>SIRKETLOG record types (SIRLOGKYTTIPI) and subjects (SIRLOGKONU).</summary>
    Public Class Log
        Public Enum Tip
            Mizan = 1
            FisLog = 11
        End Enum
        ''' <summary>SIRLOGKYTTIPI and SIRLOGKONU of a bank account's log row.</summary>
        Public Const T2 As Integer = 2
        Public Const DegerAtama As Integer = 12
    End Class

    ''' <summary>Print-design module keys.</summary>
    Public Class Design
        Public Enum Moduller
            Banka = 1
            BANKAFISI = 2
        End Enum
    End Class
End Namespace

Namespace ObredexCommon.Obredex.Enums.Eta
    ''' <summary>Debit/credit flag of a line (BANHARGCFLAG).</summary>
    Public Enum GcflagMuh
        Borç = 1
        Alacak = 2
    End Enum
End Namespace
