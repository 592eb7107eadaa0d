Partial Module FormPrintModulPoiskShtampParam
    ''' <summary>
    ''' Dim at module level makes each field private to this module, though every file of the
    ''' Partial Module can use it. A Module keeps a single copy, so all callers in the process share
    ''' one set of values. No field has an initializer, so every flag starts False and every number
    ''' starts at 0 until something assigns it.
    ''' </summary>
    Dim CheckShifrTitul As Boolean

    ''' <summary>
    ''' Each field group has the same five members in the same order: a Check flag, X and Y for the
    ''' position, then RadX and RadY. The radius is kept per axis, so the horizontal and vertical
    ''' search reach can differ. The name suffix, here Titul, selects the page set the group belongs
    ''' to.
    ''' </summary>
    Dim TextShifrXTitul As Double
    ''' <summary>
    ''' The Y coordinate pairs with TextShifrXTitul to give the position of the Shifr group on the
    ''' Titul set. Both start at 0 until assigned, so an unset position reads as 0,0 and cannot be
    ''' told apart by value from one placed at the origin.
    ''' </summary>
    Dim TextShifrYTitul As Double
    ''' <summary>
    ''' RadX and the RadY two lines down are held as separate Doubles rather than one radius.
    ''' Setting one therefore never changes the other, and a caller that wants equal reach must
    ''' assign both.
    ''' </summary>
    Dim TextShifrRadXTitul As Double

    ''' <summary>
    ''' RadY is always the last of the five members in a group. The next Boolean opens the following
    ''' group, and every group in the six field blocks keeps this flag, X, Y, RadX, RadY order.
    ''' </summary>
    Dim TextShifrRadYTitul As Double

    ''' <summary>
    ''' The NomerLista flag is a separate Boolean from the Shifr flag. Each group's flag is stored
    ''' on its own, so any combination of groups on the same page set can be True at once.
    ''' </summary>
    Dim CheckNomerListaTitul As Boolean

    ''' <summary>
    ''' Its position and radii are independent of the Shifr group's. Moving one named field on the
    ''' Titul set leaves the other groups' coordinates as they were.
    ''' </summary>
    Dim TextNomerListaXTitul As Double
    Dim TextNomerListaYTitul As Double
    Dim TextNomerListaRadXTitul As Double

    Dim TextNomerListaRadYTitul As Double

    ''' <summary>
    ''' This is the third named group on the Titul set. It repeats the same five-member pattern as
    ''' the two above it.
    ''' </summary>
    Dim CheckVsegoListovTitul As Boolean

    Dim TextVsegoListovXTitul As Double
    Dim TextVsegoListovYTitul As Double
    Dim TextVsegoListovRadXTitul As Double

    Dim TextVsegoListovRadYTitul As Double

    ''' <summary>
    ''' This is the fourth named group on the Titul set. Its flag, position and radii are again
    ''' stored apart from the other groups.
    ''' </summary>
    Dim CheckNaimenovanieTitul As Boolean

    Dim TextNaimenovanieXTitul As Double
    Dim TextNaimenovanieYTitul As Double
    Dim TextNaimenovanieRadXTitul As Double

    Dim TextNaimenovanieRadYTitul As Double

    ''' <summary>
    ''' NomerStranici is the last named group in the block. The User slots follow it directly, so
    ''' the named groups occupy the first five positions of every field block.
    ''' </summary>
    Dim CheckNomerStraniciTitul As Boolean

    ''' <summary>
    ''' Like every coordinate here, it is a Double, so fractional positions are kept as assigned and
    ''' are not rounded to whole units.
    ''' </summary>
    Dim TextNomerStraniciXTitul As Double
    Dim TextNomerStraniciYTitul As Double
    Dim TextNomerStraniciRadXTitul As Double

    Dim TextNomerStraniciRadYTitul As Double

    ''' <summary>
    ''' User1 to User10 are extra field slots after the seven named fields. Each has the same flag,
    ''' position and radius members. The table groups further down have no members for these slots.
    ''' </summary>
    Dim CheckUser1Titul As Boolean

    ''' <summary>
    ''' Slot User1 on the Titul set holds the same four Doubles as a named group. Code that handles
    ''' named groups can therefore treat a slot the same way, reading its flag first.
    ''' </summary>
    Dim TextUser1XTitul As Double
    Dim TextUser1YTitul As Double
    Dim TextUser1RadXTitul As Double

    Dim TextUser1RadYTitul As Double

    ''' <summary>
    ''' The slot number is part of the field name and is not an index. Code must name each slot's
    ''' members explicitly, because there is no array to loop over from 1 to 10.
    ''' </summary>
    Dim CheckUser2Titul As Boolean

    Dim TextUser2XTitul As Double
    Dim TextUser2YTitul As Double
    Dim TextUser2RadXTitul As Double

    Dim TextUser2RadYTitul As Double

    Dim CheckUser3Titul As Boolean

    Dim TextUser3XTitul As Double
    Dim TextUser3YTitul As Double
    Dim TextUser3RadXTitul As Double

    Dim TextUser3RadYTitul As Double

    Dim CheckUser4Titul As Boolean

    Dim TextUser4XTitul As Double
    Dim TextUser4YTitul As Double
    Dim TextUser4RadXTitul As Double

    Dim TextUser4RadYTitul As Double

    Dim CheckUser5Titul As Boolean

    Dim TextUser5XTitul As Double
    Dim TextUser5YTitul As Double
    Dim TextUser5RadXTitul As Double

    Dim TextUser5RadYTitul As Double

    ''' <summary>
    ''' Slot 6 sits in the middle of the run. Like every slot here, it is a set of separate fields,
    ''' not an element of a collection.
    ''' </summary>
    Dim CheckUser6Titul As Boolean

    Dim TextUser6XTitul As Double
    Dim TextUser6YTitul As Double
    Dim TextUser6RadXTitul As Double

    Dim TextUser6RadYTitul As Double

    Dim CheckUser7Titul As Boolean

    Dim TextUser7XTitul As Double
    Dim TextUser7YTitul As Double
    Dim TextUser7RadXTitul As Double

    Dim TextUser7RadYTitul As Double

    Dim CheckUser8Titul As Boolean

    Dim TextUser8XTitul As Double
    Dim TextUser8YTitul As Double
    Dim TextUser8RadXTitul As Double

    Dim TextUser8RadYTitul As Double

    Dim CheckUser9Titul As Boolean

    Dim TextUser9XTitul As Double
    Dim TextUser9YTitul As Double
    Dim TextUser9RadXTitul As Double

    Dim TextUser9RadYTitul As Double

    ''' <summary>
    ''' User10 is the last slot. Adding a User11 would mean declaring five new fields here and the
    ''' same five in each of the other five field blocks to keep the layouts matched.
    ''' </summary>
    Dim CheckUser10Titul As Boolean

    Dim TextUser10XTitul As Double
    Dim TextUser10YTitul As Double
    Dim TextUser10RadXTitul As Double

    ''' <summary>
    ''' This closes the Titul block, which has 15 groups (5 named plus 10 slots) of 5 members each.
    ''' That gives 75 fields: 15 Booleans and 60 Doubles.
    ''' </summary>
    Dim TextUser10RadYTitul As Double

#Region "Основная форма 3"
    ''' <summary>
    ''' Matches the Titul block member for member, with the Form3 suffix. The field order is the
    ''' same, so each named field and user slot appears at the same place in every block.
    ''' </summary>
    Dim CheckShifrForm3 As Boolean

    ''' <summary>
    ''' The Form3 values are stored apart from the Titul ones. Assigning TextShifrXForm3 leaves
    ''' TextShifrXTitul unchanged, so each page set can place the same field differently.
    ''' </summary>
    Dim TextShifrXForm3 As Double
    Dim TextShifrYForm3 As Double
    Dim TextShifrRadXForm3 As Double

    Dim TextShifrRadYForm3 As Double

    ''' <summary>
    ''' The Form3 NomerLista group carries the same five members as its Titul counterpart.
    ''' </summary>
    Dim CheckNomerListaForm3 As Boolean

    Dim TextNomerListaXForm3 As Double
    Dim TextNomerListaYForm3 As Double
    Dim TextNomerListaRadXForm3 As Double

    Dim TextNomerListaRadYForm3 As Double

    Dim CheckVsegoListovForm3 As Boolean

    Dim TextVsegoListovXForm3 As Double
    Dim TextVsegoListovYForm3 As Double
    Dim TextVsegoListovRadXForm3 As Double

    Dim TextVsegoListovRadYForm3 As Double

    Dim CheckNaimenovanieForm3 As Boolean

    Dim TextNaimenovanieXForm3 As Double
    Dim TextNaimenovanieYForm3 As Double
    Dim TextNaimenovanieRadXForm3 As Double

    Dim TextNaimenovanieRadYForm3 As Double

    Dim CheckNomerStraniciForm3 As Boolean

    Dim TextNomerStraniciXForm3 As Double
    Dim TextNomerStraniciYForm3 As Double
    Dim TextNomerStraniciRadXForm3 As Double

    Dim TextNomerStraniciRadYForm3 As Double

    ''' <summary>
    ''' The Form3 user slots begin here, directly after NomerStranici, in the same position as in
    ''' the Titul block.
    ''' </summary>
    Dim CheckUser1Form3 As Boolean

    Dim TextUser1XForm3 As Double
    Dim TextUser1YForm3 As Double
    Dim TextUser1RadXForm3 As Double

    Dim TextUser1RadYForm3 As Double

    Dim CheckUser2Form3 As Boolean

    Dim TextUser2XForm3 As Double
    Dim TextUser2YForm3 As Double
    Dim TextUser2RadXForm3 As Double

    Dim TextUser2RadYForm3 As Double

    Dim CheckUser3Form3 As Boolean

    Dim TextUser3XForm3 As Double
    Dim TextUser3YForm3 As Double
    Dim TextUser3RadXForm3 As Double

    Dim TextUser3RadYForm3 As Double

    Dim CheckUser4Form3 As Boolean

    Dim TextUser4XForm3 As Double
    Dim TextUser4YForm3 As Double
    Dim TextUser4RadXForm3 As Double

    Dim TextUser4RadYForm3 As Double

    Dim CheckUser5Form3 As Boolean

    Dim TextUser5XForm3 As Double
    Dim TextUser5YForm3 As Double
    Dim TextUser5RadXForm3 As Double

    Dim TextUser5RadYForm3 As Double

    ''' <summary>
    ''' This is slot 6 on the Form3 set. It is independent of CheckUser6Titul, although the two
    ''' share a slot number.
    ''' </summary>
    Dim CheckUser6Form3 As Boolean

    Dim TextUser6XForm3 As Double
    Dim TextUser6YForm3 As Double
    Dim TextUser6RadXForm3 As Double

    Dim TextUser6RadYForm3 As Double

    Dim CheckUser7Form3 As Boolean

    Dim TextUser7XForm3 As Double
    Dim TextUser7YForm3 As Double
    Dim TextUser7RadXForm3 As Double

    Dim TextUser7RadYForm3 As Double

    Dim CheckUser8Form3 As Boolean

    Dim TextUser8XForm3 As Double
    Dim TextUser8YForm3 As Double
    Dim TextUser8RadXForm3 As Double

    Dim TextUser8RadYForm3 As Double

    Dim CheckUser9Form3 As Boolean

    Dim TextUser9XForm3 As Double
    Dim TextUser9YForm3 As Double
    Dim TextUser9RadXForm3 As Double

    Dim TextUser9RadYForm3 As Double

    Dim CheckUser10Form3 As Boolean

    Dim TextUser10XForm3 As Double
    Dim TextUser10YForm3 As Double
    Dim TextUser10RadXForm3 As Double

    ''' <summary>
    ''' This ends the Form3 block, which holds 75 fields matching the Titul count.
    ''' </summary>
    Dim TextUser10RadYForm3 As Double
#End Region

#Region "Основная форма 5"
    ''' <summary>
    ''' Same layout as the Form3 block, with the Form5 suffix.
    ''' </summary>
    Dim CheckShifrForm5 As Boolean

    ''' <summary>
    ''' The Form5 block opens with the Shifr group, as every field block does.
    ''' </summary>
    Dim TextShifrXForm5 As Double
    Dim TextShifrYForm5 As Double
    Dim TextShifrRadXForm5 As Double

    Dim TextShifrRadYForm5 As Double

    Dim CheckNomerListaForm5 As Boolean

    Dim TextNomerListaXForm5 As Double
    Dim TextNomerListaYForm5 As Double
    Dim TextNomerListaRadXForm5 As Double

    Dim TextNomerListaRadYForm5 As Double

    Dim CheckVsegoListovForm5 As Boolean

    Dim TextVsegoListovXForm5 As Double
    Dim TextVsegoListovYForm5 As Double
    Dim TextVsegoListovRadXForm5 As Double

    Dim TextVsegoListovRadYForm5 As Double

    Dim CheckNaimenovanieForm5 As Boolean

    Dim TextNaimenovanieXForm5 As Double
    Dim TextNaimenovanieYForm5 As Double
    Dim TextNaimenovanieRadXForm5 As Double

    Dim TextNaimenovanieRadYForm5 As Double

    ''' <summary>
    ''' NomerStranici on Form5 is again the fifth named group, just before the slots.
    ''' </summary>
    Dim CheckNomerStraniciForm5 As Boolean

    Dim TextNomerStraniciXForm5 As Double
    Dim TextNomerStraniciYForm5 As Double
    Dim TextNomerStraniciRadXForm5 As Double

    Dim TextNomerStraniciRadYForm5 As Double

    ''' <summary>
    ''' The Form5 user slots start here, and its ten-slot run matches Form3 and Titul.
    ''' </summary>
    Dim CheckUser1Form5 As Boolean

    Dim TextUser1XForm5 As Double
    Dim TextUser1YForm5 As Double
    Dim TextUser1RadXForm5 As Double

    Dim TextUser1RadYForm5 As Double

    Dim CheckUser2Form5 As Boolean

    Dim TextUser2XForm5 As Double
    Dim TextUser2YForm5 As Double
    Dim TextUser2RadXForm5 As Double

    Dim TextUser2RadYForm5 As Double

    Dim CheckUser3Form5 As Boolean

    Dim TextUser3XForm5 As Double
    Dim TextUser3YForm5 As Double
    Dim TextUser3RadXForm5 As Double

    Dim TextUser3RadYForm5 As Double

    Dim CheckUser4Form5 As Boolean

    Dim TextUser4XForm5 As Double
    Dim TextUser4YForm5 As Double
    Dim TextUser4RadXForm5 As Double

    Dim TextUser4RadYForm5 As Double

    Dim CheckUser5Form5 As Boolean

    Dim TextUser5XForm5 As Double
    Dim TextUser5YForm5 As Double
    Dim TextUser5RadXForm5 As Double

    Dim TextUser5RadYForm5 As Double

    Dim CheckUser6Form5 As Boolean

    Dim TextUser6XForm5 As Double
    Dim TextUser6YForm5 As Double
    Dim TextUser6RadXForm5 As Double

    Dim TextUser6RadYForm5 As Double

    Dim CheckUser7Form5 As Boolean

    Dim TextUser7XForm5 As Double
    Dim TextUser7YForm5 As Double
    Dim TextUser7RadXForm5 As Double

    Dim TextUser7RadYForm5 As Double

    Dim CheckUser8Form5 As Boolean

    Dim TextUser8XForm5 As Double
    Dim TextUser8YForm5 As Double
    Dim TextUser8RadXForm5 As Double

    Dim TextUser8RadYForm5 As Double

    Dim CheckUser9Form5 As Boolean

    Dim TextUser9XForm5 As Double
    Dim TextUser9YForm5 As Double
    Dim TextUser9RadXForm5 As Double

    Dim TextUser9RadYForm5 As Double

    Dim CheckUser10Form5 As Boolean

    Dim TextUser10XForm5 As Double
    Dim TextUser10YForm5 As Double
    Dim TextUser10RadXForm5 As Double

    ''' <summary>
    ''' This closes Form5 with 75 fields. It is the third block of this size.
    ''' </summary>
    Dim TextUser10RadYForm5 As Double

#End Region

#Region "Основная форма 6"
    ''' <summary>
    ''' Same layout as the Form3 block, with the Form6 suffix.
    ''' </summary>
    Dim CheckShifrForm6 As Boolean

    ''' <summary>
    ''' The Form6 block begins and mirrors Form5 with its own suffix. Its values are stored apart
    ''' from those of every other page set.
    ''' </summary>
    Dim TextShifrXForm6 As Double
    Dim TextShifrYForm6 As Double
    Dim TextShifrRadXForm6 As Double

    Dim TextShifrRadYForm6 As Double

    Dim CheckNomerListaForm6 As Boolean

    Dim TextNomerListaXForm6 As Double
    Dim TextNomerListaYForm6 As Double
    Dim TextNomerListaRadXForm6 As Double

    Dim TextNomerListaRadYForm6 As Double

    Dim CheckVsegoListovForm6 As Boolean

    Dim TextVsegoListovXForm6 As Double
    Dim TextVsegoListovYForm6 As Double
    Dim TextVsegoListovRadXForm6 As Double

    Dim TextVsegoListovRadYForm6 As Double

    Dim CheckNaimenovanieForm6 As Boolean

    Dim TextNaimenovanieXForm6 As Double
    Dim TextNaimenovanieYForm6 As Double
    Dim TextNaimenovanieRadXForm6 As Double

    Dim TextNaimenovanieRadYForm6 As Double

    ''' <summary>
    ''' NomerStranici on Form6 precedes that set's user slots.
    ''' </summary>
    Dim CheckNomerStraniciForm6 As Boolean

    Dim TextNomerStraniciXForm6 As Double
    Dim TextNomerStraniciYForm6 As Double
    Dim TextNomerStraniciRadXForm6 As Double

    Dim TextNomerStraniciRadYForm6 As Double

    ''' <summary>
    ''' The Form6 user slots start here.
    ''' </summary>
    Dim CheckUser1Form6 As Boolean

    Dim TextUser1XForm6 As Double
    Dim TextUser1YForm6 As Double
    Dim TextUser1RadXForm6 As Double

    Dim TextUser1RadYForm6 As Double

    Dim CheckUser2Form6 As Boolean

    Dim TextUser2XForm6 As Double
    Dim TextUser2YForm6 As Double
    Dim TextUser2RadXForm6 As Double

    Dim TextUser2RadYForm6 As Double

    Dim CheckUser3Form6 As Boolean

    Dim TextUser3XForm6 As Double
    Dim TextUser3YForm6 As Double
    Dim TextUser3RadXForm6 As Double

    Dim TextUser3RadYForm6 As Double

    Dim CheckUser4Form6 As Boolean

    Dim TextUser4XForm6 As Double
    Dim TextUser4YForm6 As Double
    Dim TextUser4RadXForm6 As Double

    Dim TextUser4RadYForm6 As Double

    Dim CheckUser5Form6 As Boolean

    Dim TextUser5XForm6 As Double
    Dim TextUser5YForm6 As Double
    Dim TextUser5RadXForm6 As Double

    Dim TextUser5RadYForm6 As Double

    Dim CheckUser6Form6 As Boolean

    Dim TextUser6XForm6 As Double
    Dim TextUser6YForm6 As Double
    Dim TextUser6RadXForm6 As Double

    Dim TextUser6RadYForm6 As Double

    Dim CheckUser7Form6 As Boolean

    Dim TextUser7XForm6 As Double
    Dim TextUser7YForm6 As Double
    Dim TextUser7RadXForm6 As Double

    Dim TextUser7RadYForm6 As Double

    Dim CheckUser8Form6 As Boolean

    Dim TextUser8XForm6 As Double
    Dim TextUser8YForm6 As Double
    Dim TextUser8RadXForm6 As Double

    Dim TextUser8RadYForm6 As Double

    Dim CheckUser9Form6 As Boolean

    Dim TextUser9XForm6 As Double
    Dim TextUser9YForm6 As Double
    Dim TextUser9RadXForm6 As Double

    Dim TextUser9RadYForm6 As Double

    Dim CheckUser10Form6 As Boolean

    Dim TextUser10XForm6 As Double
    Dim TextUser10YForm6 As Double
    Dim TextUser10RadXForm6 As Double

    ''' <summary>
    ''' This ends Form6, the fourth field block of 75 fields.
    ''' </summary>
    Dim TextUser10RadYForm6 As Double

#End Region


#Region "Первая страница пользователя 1"
    ''' <summary>
    ''' Here User1 is the page-set suffix. In a name such as CheckUser3User1, the first UserN is the
    ''' field slot and the trailing User1 is the page set. CheckUser1User1 is slot 1 on page set
    ''' User1, not a duplicate.
    ''' </summary>
    Dim CheckShifrUser1 As Boolean

    ''' <summary>
    ''' The Shifr group on page set User1 sits in the same first position as in the Titul and Form
    ''' blocks.
    ''' </summary>
    Dim TextShifrXUser1 As Double
    Dim TextShifrYUser1 As Double
    Dim TextShifrRadXUser1 As Double

    Dim TextShifrRadYUser1 As Double

    Dim CheckNomerListaUser1 As Boolean

    Dim TextNomerListaXUser1 As Double
    Dim TextNomerListaYUser1 As Double
    Dim TextNomerListaRadXUser1 As Double

    Dim TextNomerListaRadYUser1 As Double

    Dim CheckVsegoListovUser1 As Boolean

    Dim TextVsegoListovXUser1 As Double
    Dim TextVsegoListovYUser1 As Double
    Dim TextVsegoListovRadXUser1 As Double

    Dim TextVsegoListovRadYUser1 As Double

    Dim CheckNaimenovanieUser1 As Boolean

    Dim TextNaimenovanieXUser1 As Double
    Dim TextNaimenovanieYUser1 As Double
    Dim TextNaimenovanieRadXUser1 As Double

    Dim TextNaimenovanieRadYUser1 As Double

    ''' <summary>
    ''' This is the last named group of page set User1, with the slot run following.
    ''' </summary>
    Dim CheckNomerStraniciUser1 As Boolean

    Dim TextNomerStraniciXUser1 As Double
    Dim TextNomerStraniciYUser1 As Double
    Dim TextNomerStraniciRadXUser1 As Double

    Dim TextNomerStraniciRadYUser1 As Double

    ''' <summary>
    ''' Slot 1 of the user fields on page set User1. Both numbers read 1 only by coincidence of slot
    ''' and set.
    ''' </summary>
    Dim CheckUser1User1 As Boolean

    ''' <summary>
    ''' TextUser1XUser1 is the X of slot 1 on page set User1. TextUser1XUser2, in the next block, is
    ''' the same slot on a different set.
    ''' </summary>
    Dim TextUser1XUser1 As Double
    Dim TextUser1YUser1 As Double
    Dim TextUser1RadXUser1 As Double

    Dim TextUser1RadYUser1 As Double

    Dim CheckUser2User1 As Boolean

    Dim TextUser2XUser1 As Double
    Dim TextUser2YUser1 As Double
    Dim TextUser2RadXUser1 As Double

    Dim TextUser2RadYUser1 As Double

    Dim CheckUser3User1 As Boolean

    Dim TextUser3XUser1 As Double
    Dim TextUser3YUser1 As Double
    Dim TextUser3RadXUser1 As Double

    Dim TextUser3RadYUser1 As Double

    Dim CheckUser4User1 As Boolean

    Dim TextUser4XUser1 As Double
    Dim TextUser4YUser1 As Double
    Dim TextUser4RadXUser1 As Double

    Dim TextUser4RadYUser1 As Double

    Dim CheckUser5User1 As Boolean

    Dim TextUser5XUser1 As Double
    Dim TextUser5YUser1 As Double
    Dim TextUser5RadXUser1 As Double

    Dim TextUser5RadYUser1 As Double

    Dim CheckUser6User1 As Boolean

    Dim TextUser6XUser1 As Double
    Dim TextUser6YUser1 As Double
    Dim TextUser6RadXUser1 As Double

    Dim TextUser6RadYUser1 As Double

    Dim CheckUser7User1 As Boolean

    Dim TextUser7XUser1 As Double
    Dim TextUser7YUser1 As Double
    Dim TextUser7RadXUser1 As Double

    Dim TextUser7RadYUser1 As Double

    Dim CheckUser8User1 As Boolean

    Dim TextUser8XUser1 As Double
    Dim TextUser8YUser1 As Double
    Dim TextUser8RadXUser1 As Double

    Dim TextUser8RadYUser1 As Double

    Dim CheckUser9User1 As Boolean

    Dim TextUser9XUser1 As Double
    Dim TextUser9YUser1 As Double
    Dim TextUser9RadXUser1 As Double

    Dim TextUser9RadYUser1 As Double

    ''' <summary>
    ''' The final slot on page set User1 is CheckUser10User1, with the slot number first and the
    ''' page set last.
    ''' </summary>
    Dim CheckUser10User1 As Boolean

    Dim TextUser10XUser1 As Double
    Dim TextUser10YUser1 As Double
    Dim TextUser10RadXUser1 As Double

    ''' <summary>
    ''' This closes the User1 page-set block, the fifth field block of 75 fields.
    ''' </summary>
    Dim TextUser10RadYUser1 As Double

#End Region

#Region "Первая страница пользователя 2"
    ''' <summary>
    ''' Same layout as the User1 page-set block, with the User2 suffix. The trailing User2 names the
    ''' page set and the first UserN names the slot.
    ''' </summary>
    Dim CheckShifrUser2 As Boolean

    ''' <summary>
    ''' The User2 page set starts with Shifr, like every other field block.
    ''' </summary>
    Dim TextShifrXUser2 As Double
    Dim TextShifrYUser2 As Double
    Dim TextShifrRadXUser2 As Double

    Dim TextShifrRadYUser2 As Double

    Dim CheckNomerListaUser2 As Boolean

    Dim TextNomerListaXUser2 As Double
    Dim TextNomerListaYUser2 As Double
    Dim TextNomerListaRadXUser2 As Double

    Dim TextNomerListaRadYUser2 As Double

    Dim CheckVsegoListovUser2 As Boolean

    Dim TextVsegoListovXUser2 As Double
    Dim TextVsegoListovYUser2 As Double
    Dim TextVsegoListovRadXUser2 As Double

    Dim TextVsegoListovRadYUser2 As Double

    Dim CheckNaimenovanieUser2 As Boolean

    Dim TextNaimenovanieXUser2 As Double
    Dim TextNaimenovanieYUser2 As Double
    Dim TextNaimenovanieRadXUser2 As Double

    Dim TextNaimenovanieRadYUser2 As Double

    ''' <summary>
    ''' NomerStranici on User2 comes just before this set's slot run.
    ''' </summary>
    Dim CheckNomerStraniciUser2 As Boolean

    Dim TextNomerStraniciXUser2 As Double
    Dim TextNomerStraniciYUser2 As Double
    Dim TextNomerStraniciRadXUser2 As Double

    Dim TextNomerStraniciRadYUser2 As Double

    ''' <summary>
    ''' Slot 1 of the user fields on page set User2. It is separate from CheckUser1User1, which
    ''' belongs to page set User1.
    ''' </summary>
    Dim CheckUser1User2 As Boolean

    Dim TextUser1XUser2 As Double
    Dim TextUser1YUser2 As Double
    Dim TextUser1RadXUser2 As Double

    Dim TextUser1RadYUser2 As Double

    Dim CheckUser2User2 As Boolean

    Dim TextUser2XUser2 As Double
    Dim TextUser2YUser2 As Double
    Dim TextUser2RadXUser2 As Double

    Dim TextUser2RadYUser2 As Double

    Dim CheckUser3User2 As Boolean

    Dim TextUser3XUser2 As Double
    Dim TextUser3YUser2 As Double
    Dim TextUser3RadXUser2 As Double

    Dim TextUser3RadYUser2 As Double

    Dim CheckUser4User2 As Boolean

    Dim TextUser4XUser2 As Double
    Dim TextUser4YUser2 As Double
    Dim TextUser4RadXUser2 As Double

    Dim TextUser4RadYUser2 As Double

    Dim CheckUser5User2 As Boolean

    Dim TextUser5XUser2 As Double
    Dim TextUser5YUser2 As Double
    Dim TextUser5RadXUser2 As Double

    Dim TextUser5RadYUser2 As Double

    Dim CheckUser6User2 As Boolean

    Dim TextUser6XUser2 As Double
    Dim TextUser6YUser2 As Double
    Dim TextUser6RadXUser2 As Double

    Dim TextUser6RadYUser2 As Double

    Dim CheckUser7User2 As Boolean

    Dim TextUser7XUser2 As Double
    Dim TextUser7YUser2 As Double
    Dim TextUser7RadXUser2 As Double

    Dim TextUser7RadYUser2 As Double

    Dim CheckUser8User2 As Boolean

    Dim TextUser8XUser2 As Double
    Dim TextUser8YUser2 As Double
    Dim TextUser8RadXUser2 As Double

    Dim TextUser8RadYUser2 As Double

    Dim CheckUser9User2 As Boolean

    Dim TextUser9XUser2 As Double
    Dim TextUser9YUser2 As Double
    Dim TextUser9RadXUser2 As Double

    Dim TextUser9RadYUser2 As Double

    ''' <summary>
    ''' Slot 10 on page set User2 is the last slot group in the module.
    ''' </summary>
    Dim CheckUser10User2 As Boolean

    Dim TextUser10XUser2 As Double
    Dim TextUser10YUser2 As Double
    Dim TextUser10RadXUser2 As Double

    ''' <summary>
    ''' This ends the sixth and last field block. Six blocks of 75 give 450 field-group members, all
    ''' shared by every caller of the module.
    ''' </summary>
    Dim TextUser10RadYUser2 As Double

#End Region
#Region "Таблица Первой страницы"

    ''' <summary>
    ''' The table groups have only three members: a flag, X and Y. They have no RadX or RadY, so
    ''' code that copies or reads a named group's radius has nothing to match here.
    ''' </summary>
    Dim TablCheckReviziaTitul As Boolean

    ''' <summary>
    ''' As with the field coordinates, these start at 0 until assigned.
    ''' </summary>
    Dim TablTextReviziaXTitul As Double
    Dim TablTextReviziaYTitul As Double

    ''' <summary>
    ''' Each table region holds exactly two groups, Revizia and then Izm, each with its own flag.
    ''' Both can be enabled independently.
    ''' </summary>
    Dim TablCheckIzmTitul As Boolean

    ''' <summary>
    ''' The Izm position is stored separately from the Revizia position on the same page set.
    ''' </summary>
    Dim TablTextIzmXTitul As Double
    Dim TablTextIzmYTitul As Double
#End Region
#Region "Таблица Общей страницы"

    ''' <summary>
    ''' The Form3 table region is labelled differently from the Form3 field region, but the Form3
    ''' suffix ties the two together. Both use the same page-set naming.
    ''' </summary>
    Dim TablCheckReviziaForm3 As Boolean

    Dim TablTextReviziaXForm3 As Double
    Dim TablTextReviziaYForm3 As Double

    ''' <summary>
    ''' The Form3 Izm group keeps the same flag, X, Y order as on Titul.
    ''' </summary>
    Dim TablCheckIzmForm3 As Boolean

    Dim TablTextIzmXForm3 As Double
    Dim TablTextIzmYForm3 As Double
#End Region

#Region "Таблица Основная форма 5"

    ''' <summary>
    ''' Form5 table values are stored apart from the Form5 field block. Setting a table position
    ''' there leaves every field group untouched.
    ''' </summary>
    Dim TablCheckReviziaForm5 As Boolean

    Dim TablTextReviziaXForm5 As Double
    Dim TablTextReviziaYForm5 As Double

    ''' <summary>
    ''' The Form5 Izm group is again three members with no radius.
    ''' </summary>
    Dim TablCheckIzmForm5 As Boolean

    Dim TablTextIzmXForm5 As Double
    Dim TablTextIzmYForm5 As Double
#End Region

#Region "Таблица Основная форма 6"

    ''' <summary>
    ''' The Form6 table region follows the same two-group pattern.
    ''' </summary>
    Dim TablCheckReviziaForm6 As Boolean

    Dim TablTextReviziaXForm6 As Double
    Dim TablTextReviziaYForm6 As Double

    ''' <summary>
    ''' The Form6 Izm flag is independent of the Form6 Revizia flag above it.
    ''' </summary>
    Dim TablCheckIzmForm6 As Boolean

    Dim TablTextIzmXForm6 As Double
    Dim TablTextIzmYForm6 As Double
#End Region

#Region "Таблица Первой страницы пользователя 1"

    ''' <summary>
    ''' Page set User1 has its own table region, so every page set with a field block also has a
    ''' table block with the same suffix.
    ''' </summary>
    Dim TablCheckReviziaUser1 As Boolean

    Dim TablTextReviziaXUser1 As Double
    Dim TablTextReviziaYUser1 As Double

    ''' <summary>
    ''' The User1 Izm group is the second of the two table groups for that set.
    ''' </summary>
    Dim TablCheckIzmUser1 As Boolean

    Dim TablTextIzmXUser1 As Double
    Dim TablTextIzmYUser1 As Double
#End Region
#Region "Таблица Первой страницы пользователя 2"

    ''' <summary>
    ''' The User2 table region is the last of six, one for each field block's suffix.
    ''' </summary>
    Dim TablCheckReviziaUser2 As Boolean

    Dim TablTextReviziaXUser2 As Double
    Dim TablTextReviziaYUser2 As Double

    ''' <summary>
    ''' The User2 Izm group keeps the same three-member layout as all the others.
    ''' </summary>
    Dim TablCheckIzmUser2 As Boolean

    Dim TablTextIzmXUser2 As Double
    ''' <summary>
    ''' This is the last field of the module. Six table regions of 2 groups and 3 members add 36
    ''' fields, making 486 module-level fields in all, each with a single process-wide copy.
    ''' </summary>
    Dim TablTextIzmYUser2 As Double

#End Region

End Module
