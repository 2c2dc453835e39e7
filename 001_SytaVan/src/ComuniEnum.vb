' Three enums hold coded values: document type, fiscal regime and pension fund, each tagged with
' an Italian label through DescriptionAttribute. The member name is the code itself, so ToString
' gives text such as "TD04" or "TC07". The label is read separately from the attribute. No member
' sets an explicit number, so each enum counts up from zero in declaration order.
Imports System.ComponentModel

Public Enum TipoDocumentoEnum
    ''' <summary>
    ''' TD01 comes first and has value 0, the default for any unset field of this type. An
    ''' uninitialized document type therefore reads as TD01 ("fattura"), not as an empty value. The
    ''' values then run TD02 = 1 through TD06 = 5.
    ''' </summary>
    <Description("fattura")>
    TD01

    <Description("acconto/anticipo su fattura")>
    TD02

    <Description("acconto/anticipo su parcella")>
    TD03

    <Description("nota di credito")>
    TD04

    <Description("nota di debito")>
    TD05

    <Description("parcella")>
    TD06

End Enum

'Tipi Regime Fiscale
Public Enum RegimeFiscaleEnum
    ''' <summary>
    ''' RF01 is 0, so it is the default for this type. The numbering jumps from RF02 to RF04, which
    ''' makes the integers drift away from the code digits: RF02 = 1, RF04 = 2 and RF19 = 17. Any
    ''' stored or cast integer must be mapped by position, not read as the code number.
    ''' </summary>
    <Description("Ordinario")>
	RF01

	<Description("Contribuenti minimi (art.1, c.96-117, L. 244/07)")>
	RF02

	<Description("Agricoltura e attività connesse e pesca (artt.34 e 34-bis, DPR 633/72)")>
	RF04

	<Description("Vendita sali e tabacchi (art.74, c.1, DPR. 633/72)")>
	RF05

	<Description("Commercio fiammiferi (art.74, c.1, DPR  633/72)")>
	RF06

	<Description("Editoria (art.74, c.1, DPR  633/72)")>
	RF07

	<Description("Gestione servizi telefonia pubblica (art.74, c.1, DPR 633/72)")>
	RF08

	<Description("Rivendita documenti di trasporto pubblico e di sosta (art.74, c.1, DPR  633/72)")>
	RF09

	<Description("Intrattenimenti, giochi e altre attività di cui alla tariffa allegata al DPR 640/72 (art.74, c.6, DPR 633/72)")>
	RF10

	<Description("Agenzie viaggi e turismo (art.74-ter, DPR 633/72)")>
	RF11

	<Description("Agriturismo (art.5, c.2, L. 413/91)")>
	RF12

	<Description("Vendite a domicilio (art.25-bis, c.6, DPR  600/73)")>
	RF13

	<Description("Rivendita beni usati, oggetti d'arte, d’antiquariato o da collezione (art.36, DL 41/95)")>
	RF14

	<Description("Agenzie di vendite all'asta di oggetti d’arte, antiquariato o da collezione (art.40-bis, DL 41/95)")>
	RF15

	<Description("IVA per cassa P.A. (art.6, c.5, DPR 633/72)")>
	RF16

	<Description("IVA per cassa (art. 32-bis, DL 83/2012)")>
	RF17

	<Description("Altro")>
	RF18

	<Description("Regime forfettario (art.1, c.54-89, L. 190/2014)")>
	RF19
End Enum


Public Enum TipoCassaEnum
	''' <summary>
	''' NESSUNA comes first with value 0, so an unset fund field means "Non presente". After it,
	''' TC01 = 1 through TC22 = 22, so here each integer matches its code digits.
	''' </summary>
	<Description("Non presente")>
	NESSUNA

	<Description("Cassa nazionale previdenza e assistenza avvocati e procuratori legali")>
	TC01

	<Description("Cassa previdenza dottori commercialisti")>
	TC02

	<Description("Cassa previdenza e assistenza geometri")>
	TC03

	<Description("Cassa nazionale previdenza e assistenza ingegneri e architetti liberi professionisti")>
	TC04

	<Description("Cassa nazionale del notariato")>
	TC05

	<Description("Cassa nazionale previdenza e assistenza ragionieri e periti commerciali")>
	TC06

	<Description("Ente nazionale assistenza agenti e rappresentanti di commercio (ENASARCO)")>
	TC07

	<Description("Ente nazionale previdenza e assistenza consulenti del lavoro (ENPACL)")>
	TC08

	<Description("Ente nazionale previdenza e assistenza medici (ENPAM)")>
	TC09

	<Description("Ente nazionale previdenza e assistenza farmacisti (ENPAF)")>
	TC10

	<Description("Ente nazionale previdenza e assistenza veterinari (ENPAV)")>
	TC11

	<Description("Ente nazionale previdenza e assistenza impiegati dell'agricoltura (ENPAIA)")>
	TC12

	<Description("Fondo previdenza impiegati imprese di spedizione e agenzie marittime")>
	TC13

	<Description("Istituto nazionale previdenza giornalisti italiani (INPGI)")>
	TC14

	<Description("Opera nazionale assistenza orfani sanitari italiani (ONAOSI)")>
	TC15

	<Description("Cassa autonoma assistenza integrativa giornalisti italiani (CASAGIT)")>
	TC16

	<Description("Ente previdenza periti industriali e periti industriali laureati (EPPI)")>
	TC17

	<Description("Ente previdenza e assistenza pluricategoriale (EPAP)")>
	TC18

	<Description("Ente nazionale previdenza e assistenza biologi (ENPAB)")>
	TC19

	<Description("Ente nazionale previdenza e assistenza professione infermieristica (ENPAPI)")>
	TC20

	<Description("Ente nazionale previdenza e assistenza psicologi (ENPAP)")>
	TC21

	''' <summary>
	''' TC22 is the last member and the highest value, 22.
	''' </summary>
	<Description("INPS")>
	TC22

End Enum
