''' <summary>
''' Plain data holder for one stock movement row; it has no logic, and the nullable dates let a row
''' carry no operation date or no supplier invoice date.
''' </summary>
Public Class ReportMovimentoArticolo

    Public Property DataOperazione As DateTime?

    Public Property DataFattFornitore As DateTime?

    Public Property Causale As String

    Public Property Scaricato As Decimal

    Public Property Caricato As Decimal

    Public Property PrezzoUnitario As Decimal

    Public Property PrzUnitarioIvato As Decimal

    Public Property Sconti As String

    Public Property AliqIva As Decimal

    Public Property RagSociale_DescNominativo As String


End Class
