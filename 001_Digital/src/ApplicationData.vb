' Holds application-wide shared settings: the data provider type (SQL client by default),
' connection fields, Italian tooltip, status and message texts, and screen scaling state.
' CheckScreen reads the current DPI and stores it as text. It creates an ApplicationFont only when
' the screen is not at 96 by 96, so CurrentDPI and AppFont reflect the real screen only after
' CheckScreen has run.
Imports Digital.Database
Imports Digital.Utils.Utils


Public Class ApplicationData
    Public Shared DataProvider As DataProviderType = DataProviderType.SQLClient
    Public Shared DbEnv As DBaseEnv
    Public Shared Server As String
    Public Shared Database As String
    Public Shared User As String
    Public Shared Password As String
    Public Shared HelpVisible As Boolean = True
    Public Shared AsyncFormLoad As Boolean = False
    Public Shared StringToolTip() As String = {"Ricerca", "Aggiungi", "Modifica", "Elimina", "Stampa", "Ordinamento", _
                                               "Vista", "Chiudi", "Data", "Info", "Help", "Salva"}
    Public Shared StringStatus() As String = {"Administrator", "Utente", "Server", "Versione", "Operatore", "Password", ""}
    Public Shared Messages() As String = {"Applicazione già in uso", _
                                          "Non è presente nessun record nella tabella di input", _
                                          "E' necessario inserire una serie", _
                                          "Esistono dei dati obbligatori non inseriti", _
                                          "Alcuni dati inseriti non sono corretti", _
                                          "Il file di log verrà creato", _
                                          "La stringa di connessione è vuota. Confermare per tentare una nuova connessione", _
                                          "L'utente non può essere vuoto", _
                                          "L'utente deve avere la longitudine di 3 o 4 caratteri", _
                                          "E' stata creata una nuova connessione al database. Perchè le impostazioni abbiano effetto" & _
                                          " sarà necessario chiudere l'applicazione ed eseguirla nuovamente"}

    ''' <summary>
    ''' Stays "96x96" until CheckScreen runs, so CurrentDPI read earlier reports this default rather
    ''' than the real screen.
    ''' </summary>
    Private Shared MyCurrentDPI As String = "96x96"
    'Class Properties
    Public Shared ReadOnly Property CurrentDPI() As String
        Get
            Return MyCurrentDPI
        End Get
    End Property

    ''' <summary>
    ''' Joins the lines of a message list; AcapoEndMsg closes a list that was cut short.
    ''' </summary>
    Public Const AcapoMsg As String = vbNewLine
    Public Const AcapoMoreMsg As String = "..."
    Public Const AcapoEndMsg As String = vbNewLine & AcapoMoreMsg

    'Class Variables
    Public Shared AppFont As ApplicationFont
    Public Shared ServerType As DataProviderType

    ''' <summary>
    ''' GetCurrentDPI fills X and Y by reference, and they are joined into the stored text; a 120 by
    ''' 120 screen gives "120x120".
    ''' </summary>
    Public Shared Sub CheckScreen()
        Dim X, Y As Integer

        GetCurrentDPI(X, Y)

        MyCurrentDPI = X.ToString.Trim & "x" & Y.ToString.Trim

        ' At exactly 96 by 96 no ApplicationFont is built and AppFont is left as it was, so code
        ' using AppFont must cope with it not being set.
        If MyCurrentDPI <> "96x96" Then
            AppFont = New ApplicationFont
        End If
    End Sub

End Class
