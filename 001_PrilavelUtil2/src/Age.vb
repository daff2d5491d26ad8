Imports System
Imports System.Drawing
Imports Microsoft.VisualBasic

' Contiene gli enum e le strutture utilizzati dall'assembly.
''' <summary>
''' Rappresenta un'età espressa in Anni, Mesi, Giorni
''' </summary>
''' <remarks>La data di nascita può essere nascosta usando shadows property DataNascita As Date</remarks>
Public Class Age
    ''' <summary>
    ''' Espressa come Anni, Mesi, Giorni
    ''' </summary>
    ''' <member name="Data">Date: Data dalle quali calcolare l'età</member>
    ''' <member name="Anni">Integer: le anni rappresentano la parte intera di Mesi/12</member>
    ''' <member name="Mesi">Integer: i mesi rappresentano la quota mese eccedente l'anno</member>
    ''' <member name="Giorni">INTEGER: i giorni (non considerati al momento) rappresenta la quota giorni eccedente il mese</member>
    Public Structure Eta
        Public Data As Date
        Public Anni, Mesi, Giorni As Integer
        Public Overrides Function ToString() As String
            Return String.Format("{0} anni, {1} mesi, {2} giorni", Anni, Mesi, Giorni)
        End Function
    End Structure

#Region " dtEta "

    ''' <summary>
    ''' Calcola Anni:Mesi:Giorni (gg non considerati).
    ''' </summary>
    ''' <param name="birthDate">Data  Nascita</param>
    ''' <param name="AsOf">Data  in cui calcolare l'età relativa a dataNascita</param>
    ''' <remarks>Calcolo senza AddMonths, basato su AsOf e quindi configurabile (c'è quindi una data limite)</remarks>
    Public Shared Function GetAge(ByVal birthDate As Date, Optional ByVal AsOf As Date = #1/1/1700#) As Eta

        Dim years As Integer
        Dim birthDay, asOfDay As Long
        Dim birthMonth, asOfMonth As Integer

        ' nel caso non venga specificata una data di riferimento usa quella attuale
        If AsOf = #1/1/1700# Then AsOf = Date.Now()

        'gg
        birthDay = DatePart(DateInterval.Day, birthDate)
        asOfDay = DatePart(DateInterval.Day, AsOf)
        'mm
        birthMonth = DatePart(DateInterval.Month, birthDate)
        asOfMonth = DatePart(DateInterval.Month, AsOf)

        Dim monthDiff As Long
        monthDiff = DateDiff(DateInterval.Month, birthDate, AsOf)

        'calcolo l'eta in decimal 
        Dim age As Decimal
        age = monthDiff / 12

        ' Gets age in years after decimal point removed
        '----------------------------------------------
        years = Convert.ToInt32(Math.Floor(age))

        ' Adjust age if BirthDate has not occurred yet this year
        '-------------------------------------------------------
        If birthMonth = asOfMonth Then
            If asOfDay < birthDay Then
                years = years - 1
            End If
        End If


        'calcolo il numero totale dei mesi di differenza
        Dim totMonth As Long = DateDiff("m", birthDate, AsOf)

        ' Adjust months for day of month of Birthdate
        '--------------------------------------------
        If DatePart("d", birthDate) > DatePart("d", AsOf) Then totMonth = totMonth - 1


        If totMonth < 0 Then totMonth = totMonth + 1

        GetAge.Anni = years
        GetAge.Mesi = CType(totMonth Mod 12, Integer)
        GetAge.Giorni = 0
    End Function

    Public Shared Function dtEta(ByVal varBirthDate As Date) As Integer
        ' La Funzione dtEta calcola l'età data la data di nascita
        Dim varAge As Long

        'calcolo l'eta con datediff che però non è precisa
        varAge = DateDiff("yyyy", varBirthDate, Now)

        ' Fix for birthdays that haven't yet happened this year
        If (Today < DateSerial(Now.Year, Month(varBirthDate), Day(varBirthDate))) Then varAge = varAge - 1

        'restituisce l'eta 
        dtEta = CType(varAge, Integer)
    End Function

    Public Shared Function AgeMonths(ByVal StartDate As DateTime) As Integer
        ' La Funzione Calcola l'Età in Mesi per un solo bimbo (non ci sono date di riferimento)
        Dim monthDiff As Long
        monthDiff = DateDiff("m", StartDate, Now())

        '' Handle special case where the DAY of the month plays a role
        If DatePart("d", StartDate) > DatePart("d", Now()) Then
            monthDiff = monthDiff - 1
        End If

        ' Handle cases across the end of the year
        If monthDiff < 0 Then monthDiff = monthDiff + 1

        ' Grab only the part that represents full months since the last full year mark
        AgeMonths = CType(monthDiff Mod 12, Integer)
    End Function

    ''' <summary>
    ''' ''' Funzione che restituisce un'età espressa nel formato Anni Mesi Giorni atava
    ''' </summary>
    ''' <param name="nascita">Date: Data di Nascita</param>
    ''' <param name="DataCorrente">Date: data di riferimento</param>
    ''' <returns>String: Risultato del calcolo espresso in Anni, Mesi, Giorni</returns>
    ''' <remarks>
    ''' La funzione deve avere due parametri obbligatori, la data da calcolare e la data corrente.
    ''' Problema : Anni,Mesi,giorni possono risultare differenti con lo stesso periodo tra due date in anni diversi.
    ''' Esempio : Date 200311012  11/04/2003 = 4a-9m-9g (10/01/2003 13/04/2002 = 4a-9M-29G, da risolvere il caso 28/02 - 28/02 il calendario romano ed il bisestile rende delicato il calcolo</remarks>
    Public Shared Function etaAccess(ByVal nascita As Date, Optional ByVal DataCorrente As Date = #1/1/1700#) As String

        Dim DiffY, DiffM, DiffD As Integer

        ' nel caso non venga specificata una data di riferimento
        ' usa quella attuale
        If DataCorrente = #1/1/1700# Then DataCorrente = Date.Now()

        ' DIFFERENZA Y = YearDiff Semplice
        DiffY = Year(DataCorrente) - Year(nascita)
        ' Condizione Patologica ho già fatto il compleanno?
        If DateSerial(Year(DataCorrente), Month(nascita), Day(nascita)) > DataCorrente Then
            DiffY -= 1
        End If
        ' Fine DiffY

        ' CALCOLO GIORNI MESI
        If Month(nascita) = Month(DataCorrente) Then
            ' Condizione patologica, se il mese in questione non è ancora arrivato
            If Day(nascita) < Day(DataCorrente) Then
                DiffM = 0
            End If
            ' Ha fatto il compleanno da poco
            If Day(nascita) > Day(DataCorrente) Then
                DiffM = 11
            End If
        End If
        ' diverso mese
        If Month(nascita) > Month(DataCorrente) Then
            'ok Day(nascita) > Day(DataCorrente)
            DiffM = 12 - Month(nascita) + Month(DataCorrente)
            'problema
            If Day(nascita) > Day(DataCorrente) Then DiffM -= 1
        End If
        ' diverso mese 
        If Month(nascita) < Month(DataCorrente) Then
            DiffM = Month(DataCorrente) - Month(nascita)
            If Day(nascita) > Day(DataCorrente) Then DiffM -= 1
        End If
        ' Considerare partizioni Le condizioni riscontrare sono tre : Mese in questione ancora non raggiunto
        ' Mese in questione già raggiunto Mese in questione raggiunto nell'anno precedente
        ' FINE DiffM

        '' CALCOLO DIFF Giorni'
        '' nota il numero è sempre positivo solo nei primi due casi
        If Month(nascita) < Month(DataCorrente) Then
            If Day(nascita) > Day(DataCorrente) Then
                'Condizione critica : Nella DataCorrente nono è ancora arrivato il giorno del mese iniziale di riferimento
                'sottraggo i giorni mancanti ad arrivare a Data Corrente
                '26 febbraio 2005 - 29 Dicembre 2004 NoAnno , 20 opz201 2005: OK
                DiffD = Day(DateSerial(Year(DataCorrente), Month(nascita) + 1, 0)) - Day(nascita) + Day(DataCorrente)
            End If
            If Day(nascita) < Day(DataCorrente) Then
                'Condizione ideale : il giorno è già passato e si possono facilmente calcolare i giorni
                'mensilità corrente: si può facilmente calcolare la diffD
                DiffD = Day(DataCorrente) - Day(nascita)
            End If
        End If
        'Ragionamento che funziona solo calcolando il mese collante?/ OK
        If Month(nascita) = Month(DataCorrente) Then
            'OK
            If Day(nascita) > Day(DataCorrente) Then
                DiffD = Day(DateSerial(Year(DataCorrente), Month(nascita), 0)) - Day(nascita) + Day(DataCorrente)
            End If
            'OK
            If Day(nascita) < Day(DataCorrente) Then
                DiffD = Day(DataCorrente) - Day(nascita)
            End If
        End If
        'calcolo della parte iniziale
        If Month(nascita) > Month(DataCorrente) Then
            'Condizione critica : Nella DataCorrente nono è ancora arrivato il giorno del mese iniziale di riferimento
            'sottraggo i giorni mancanti ad arrivare a Data Corrente
            '26 febbraio 2005 - 29 Dicembre 2004 NoAnno : OK
            If Day(nascita) > Day(DataCorrente) Then
                DiffD = Day(DateSerial(Year(DataCorrente), Month(nascita) + 1, 0)) - Day(nascita) + Day(DataCorrente)
            End If
            If Day(nascita) < Day(DataCorrente) Then
                DiffD = Day(DataCorrente) - Day(nascita)
            End If
        End If

        ' FINE 3 IF condizione critica alle spalle

        Return "Età : Anni=" & DiffY & " Mesi=" & DiffM & " Giorni=" & DiffD
    End Function
#End Region


End Class
