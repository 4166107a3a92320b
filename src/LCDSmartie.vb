''' <summary>
''' Turns a numeric reading and a style number into a text token string that draws one cell of a
''' vertical bar in eight height steps. function1 through function8 share one body: each scales
''' param1 to a level from 0 to 8, picks one of seven styles from param2, and returns a $CustomChar
''' definition followed by a $Chr reference. Level 0 gives a single space, and any level or style
''' outside range gives the fixed string $Flash(X$)$. The eight methods differ only in the slot
''' number they put first in $CustomChar and the Chr code paired with it, so their outputs never
''' name the same slot; function20 answers identification queries and GetMinRefreshInterval reports
''' a constant, and with no fields the methods may be called in any order.
''' </summary>
Public Class LCDSmartie
    ''' <summary>
    ''' Writes slot 1 and pairs it with Chr(176). The result depends only on the two arguments:
    ''' param1 decides how many of the eight trailing values in the $CustomChar list are nonzero,
    ''' and param2 decides which numbers fill them. Nothing is cached between calls, so equal inputs
    ''' always give equal text.
    ''' </summary>
    Function function1(ByVal param1 As String, ByVal param2 As String) As String


        ' Help query: only the exact pair param1 = "about" and param2 = "function" returns the
        ' usage text. It must come before the arithmetic below, because "about" cannot be
        ' converted to a number. And does not short-circuit, so both comparisons always run, which
        ' costs nothing here since both are plain string comparisons.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' param1 is converted from text to Double, multiplied by 8 and divided by 100 with
        ' floating division, then rounded to the nearest Long with ties going to the even number.
        ' So 0 to 100 maps onto levels 0 to 8: "50" gives 4.0 → 4, "12" gives 0.96 → 1, "6" gives
        ' 0.48 → 0, "18.75" gives exactly 1.5 → 2, and "6.25" gives 0.5 → 0. Text that does not
        ' convert to a number raises a conversion exception here, and this method does not catch
        ' it.
        Dim intoBar As Long = param1 * 8 / 100


        ' param2 is compared as a number, not as text: the string is converted before each If and
        ' ElseIf test, so text such as "3" selects style 3. A non-numeric param2 that got past the
        ' help check raises a conversion exception at this first comparison.
        If param2 = 1 Then
            ' Level 0 returns a single space in every style, with no $CustomChar definition for
            ' slot 1. Small negative inputs land here too, since "-6" gives -0.48 → 0.
            If intoBar = 0 Then Return " "
            ' Style 1: level n puts n copies of 14 at the end of the eight-value list and leaves
            ' the rest 0, so each step adds one 14 working from the last position toward the
            ' first. The leading 1 is this method's slot and Chr(176) is paired with it in every
            ' branch.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,14)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,14,14)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,14,14,14)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,14,14,14,14)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,14,14,14,14,14)$Chr(176)"
            If intoBar = 6 Then Return "$CustomChar(1,0,0,14,14,14,14,14,14)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,14,14,14,14,14,14,14)$Chr(176)"
            ' Top step with all eight values set. Rounding lets inputs a little above 100 still
            ' reach it: "106" gives 8.48 → 8.
            If intoBar = 8 Then Return "$CustomChar(1,14,14,14,14,14,14,14,14)$Chr(176)"
            ' Any level not listed in this branch returns the fallback string instead of a bar
            ' cell, such as 9 from "107" (8.56 → 9) or -1 from "-7" (-0.56 → -1).
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 begins here: every style keeps the same space for level 0, so only levels 1
            ' to 8 differ between styles.
            If intoBar = 0 Then Return " "
            ' Style 2: the frontmost nonzero value is 31 and every value behind it is 17. Level 1
            ' is therefore a lone 31, which is the same string that styles 5 and 6 return at level
            ' 1.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,31)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,31,17)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,31,17,17)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,31,17,17,17)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,31,17,17,17,17)$Chr(176)"
            If intoBar = 6 Then Return "$CustomChar(1,0,0,31,17,17,17,17,17)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,31,17,17,17,17,17,17)$Chr(176)"
            ' At level 8 the list is 31 followed by seven 17s; the 31 always sits at the front of
            ' the filled run, so it moves one place forward per step.
            If intoBar = 8 Then Return "$CustomChar(1,31,17,17,17,17,17,17,17)$Chr(176)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 starts with the same zero and overflow handling as every other style; only
            ' the fill number changes.
            If intoBar = 0 Then Return " "
            ' Style 3 fills from the end with 10, one more per step; level 4 ("50") ends
            ' 10,10,10,10 behind four zeros.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,10)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,10,10)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,10,10,10)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,10,10,10,10)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,10,10,10,10,10)$Chr(176)"
            If intoBar = 6 Then Return "$CustomChar(1,0,0,10,10,10,10,10,10)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,10,10,10,10,10,10,10)$Chr(176)"
            If intoBar = 8 Then Return "$CustomChar(1,10,10,10,10,10,10,10,10)$Chr(176)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 follows the same layout, which keeps level and style handling independent:
            ' the level picks the line, the branch picks the number.
            If intoBar = 0 Then Return " "
            ' Style 4 fills with 4 in the same way; level 2 ("25" → 2.0) ends 4,4 behind six
            ' zeros.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,4)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,4,4)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,4,4,4)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,4,4,4,4)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,4,4,4,4,4)$Chr(176)"
            If intoBar = 6 Then Return "$CustomChar(1,0,0,4,4,4,4,4,4)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,4,4,4,4,4,4,4)$Chr(176)"
            If intoBar = 8 Then Return "$CustomChar(1,4,4,4,4,4,4,4,4)$Chr(176)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 opens with the shared level-0 space before its own table.
            If intoBar = 0 Then Return " "
            ' Style 5: 31 leads the filled run with 27 behind it, the same shape as style 2 with a
            ' different trailing number. Level 3 ("37.5" → 3.0) ends 31,27,27.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,31)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,31,27)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,31,27,27)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,31,27,27,27)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,31,27,27,27,27)$Chr(176)"
            If intoBar = 6 Then Return "$CustomChar(1,0,0,31,27,27,27,27,27)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,31,27,27,27,27,27,27)$Chr(176)"
            If intoBar = 8 Then Return "$CustomChar(1,31,27,27,27,27,27,27,27)$Chr(176)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 also keeps the shared level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 fills every nonzero position with 31, so its level 1 matches styles 2 and 5
            ' and only higher levels tell them apart.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,31)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,31,31)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,31,31,31)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,31,31,31,31)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,31,31,31,31,31)$Chr(176)"
            If intoBar = 6 Then Return "$CustomChar(1,0,0,31,31,31,31,31,31)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,31,31,31,31,31,31,31)$Chr(176)"
            If intoBar = 8 Then Return "$CustomChar(1,31,31,31,31,31,31,31,31)$Chr(176)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 keeps the shared level-0 space; it is the last style tested, so a param2 of
            ' 7 has been converted and compared seven times before reaching here.
            If intoBar = 0 Then Return " "
            ' Style 7 differs from the others: the values are not one repeated number but a fixed
            ' sequence read from the last position toward the first, 16, 24, 24, 28, 28, 30, 30,
            ' 31, and level n keeps the last n of them.
            If intoBar = 1 Then Return "$CustomChar(1,0,0,0,0,0,0,0,16)$Chr(176)"
            If intoBar = 2 Then Return "$CustomChar(1,0,0,0,0,0,0,24,16)$Chr(176)"
            If intoBar = 3 Then Return "$CustomChar(1,0,0,0,0,0,24,24,16)$Chr(176)"
            If intoBar = 4 Then Return "$CustomChar(1,0,0,0,0,28,24,24,16)$Chr(176)"
            If intoBar = 5 Then Return "$CustomChar(1,0,0,0,28,28,24,24,16)$Chr(176)"
            ' Level 6 ("75" → 6.0) keeps the last six values of the sequence with two leading
            ' zeros.
            If intoBar = 6 Then Return "$CustomChar(1,0,0,30,28,28,24,24,16)$Chr(176)"
            If intoBar = 7 Then Return "$CustomChar(1,0,30,30,28,28,24,24,16)$Chr(176)"
            ' Level 8 is the only step in style 7 where the leading 31 appears.
            If intoBar = 8 Then Return "$CustomChar(1,31,30,30,28,28,24,24,16)$Chr(176)"
            ' Same fallback as the other styles for levels outside 0 to 8.
            Return "$Flash(X$)$"

        End If

        ' Reached only when param2 converts to a number outside 1 to 7, such as "0" or "8"; each
        ' of styles 1 to 7 returns inside its own branch, so a valid style never gets here.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Same scheme as function1 but writes slot 2 and pairs it with Chr(158). Apart from those two
    ''' numbers every branch, step and fallback matches function1, so a change to one method's table
    ''' has to be made in all eight to keep their output consistent.
    ''' </summary>
    Function function2(ByVal param1 As String, ByVal param2 As String) As String


        ' Help pair is checked before any conversion; param1 = "about" with any other param2 skips
        ' this line and then fails in the conversion below.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked values: "25" gives 200 / 100 = 2.0 → 2, while "31.25" gives exactly 2.5, which
        ' rounds to the even 2 rather than 3. Halfway cases therefore round down on some steps and
        ' up on others, as "18.75" gives 1.5 → 2.
        Dim intoBar As Long = param1 * 8 / 100


        ' Branches are tested in order from 1 to 7 and the first match returns, so param2 is
        ' converted at most seven times per call.
        If param2 = 1 Then
            ' Level 0 returns a space with no slot-2 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 2: level n ends in n copies of 14, so level 1 ends in a single 14.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,14)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,14,14)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,14,14,14)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,14,14,14,14)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,14,14,14,14,14)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,14,14,14,14,14,14)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,14,14,14,14,14,14,14)$Chr(158)"
            ' Full style-1 step: all eight values are 14.
            If intoBar = 8 Then Return "$CustomChar(2,14,14,14,14,14,14,14,14)$Chr(158)"
            ' Levels outside 0 to 8 end here; with "-10" the level is -0.8 → -1.
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 handles level 0 like every other style.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 2: a leading 31 followed by 17s, growing from the end of the list.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,31)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,31,17)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,31,17,17)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,31,17,17,17)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,31,17,17,17,17)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,31,17,17,17,17,17)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,31,17,17,17,17,17,17)$Chr(158)"
            If intoBar = 8 Then Return "$CustomChar(2,31,17,17,17,17,17,17,17)$Chr(158)"
            ' Out-of-range levels return the fallback, as in every branch.
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 handles level 0 like the others.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 2 repeats 10 from the end of the list.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,10)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,10,10)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,10,10,10)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,10,10,10,10)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,10,10,10,10,10)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,10,10,10,10,10,10)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,10,10,10,10,10,10,10)$Chr(158)"
            If intoBar = 8 Then Return "$CustomChar(2,10,10,10,10,10,10,10,10)$Chr(158)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 handles level 0 like the others.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 2 repeats 4 from the end of the list.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,4)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,4,4)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,4,4,4)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,4,4,4,4)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,4,4,4,4,4)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,4,4,4,4,4,4)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,4,4,4,4,4,4,4)$Chr(158)"
            If intoBar = 8 Then Return "$CustomChar(2,4,4,4,4,4,4,4,4)$Chr(158)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 handles level 0 like the others.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 2: 31 leads the run and 27 follows, so level 3 ("37.5" → 3.0) ends
            ' 31,27,27.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,31)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,31,27)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,31,27,27)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,31,27,27,27)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,31,27,27,27,27)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,31,27,27,27,27,27)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,31,27,27,27,27,27,27)$Chr(158)"
            If intoBar = 8 Then Return "$CustomChar(2,31,27,27,27,27,27,27,27)$Chr(158)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 handles level 0 like the others.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 2 repeats 31, matching styles 2 and 5 at level 1.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,31)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,31,31)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,31,31,31)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,31,31,31,31)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,31,31,31,31,31)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,31,31,31,31,31,31)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,31,31,31,31,31,31,31)$Chr(158)"
            If intoBar = 8 Then Return "$CustomChar(2,31,31,31,31,31,31,31,31)$Chr(158)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 handles level 0 like the others.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 2 uses the fixed 16, 24, 24, 28, 28, 30, 30, 31 sequence from the
            ' end; level n keeps its last n entries.
            If intoBar = 1 Then Return "$CustomChar(2,0,0,0,0,0,0,0,16)$Chr(158)"
            If intoBar = 2 Then Return "$CustomChar(2,0,0,0,0,0,0,24,16)$Chr(158)"
            If intoBar = 3 Then Return "$CustomChar(2,0,0,0,0,0,24,24,16)$Chr(158)"
            If intoBar = 4 Then Return "$CustomChar(2,0,0,0,0,28,24,24,16)$Chr(158)"
            If intoBar = 5 Then Return "$CustomChar(2,0,0,0,28,28,24,24,16)$Chr(158)"
            If intoBar = 6 Then Return "$CustomChar(2,0,0,30,28,28,24,24,16)$Chr(158)"
            If intoBar = 7 Then Return "$CustomChar(2,0,30,30,28,28,24,24,16)$Chr(158)"
            If intoBar = 8 Then Return "$CustomChar(2,31,30,30,28,28,24,24,16)$Chr(158)"
            Return "$Flash(X$)$"

        End If

        ' Reached only for a numeric param2 outside 1 to 7.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Slot 3 paired with Chr(131); function3 through function8 pair slot n with Chr(128 + n),
    ''' while function1 and function2 use 176 and 158. The level and style tables are the same as in
    ''' function1.
    ''' </summary>
    Function function3(ByVal param1 As String, ByVal param2 As String) As String


        ' Help text is returned only for the exact "about" / "function" pair.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked values: "37" gives 2.96 → 3, and "43.75" gives exactly 3.5, which rounds to the
        ' even 4. Because rounding happens before the level tests, "56.25" (4.5 → 4) and "68.75"
        ' (5.5 → 6) land on different sides of their halfway points.
        Dim intoBar As Long = param1 * 8 / 100


        ' Style selection by numeric comparison of param2, tested 1 through 7 in order.
        If param2 = 1 Then
            ' Level 0 gives a space and no slot-3 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 3 repeats 14 from the end; level 3 ends 14,14,14.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,14)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,14,14)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,14,14,14)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,14,14,14,14)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,14,14,14,14,14)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,14,14,14,14,14,14)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,14,14,14,14,14,14,14)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,14,14,14,14,14,14,14,14)$Chr(131)"
            ' Fallback for levels below 0 or above 8.
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 3: 31 at the front of the run, 17 behind it.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,31)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,31,17)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,31,17,17)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,31,17,17,17)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,31,17,17,17,17)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,31,17,17,17,17,17)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,31,17,17,17,17,17,17)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,31,17,17,17,17,17,17,17)$Chr(131)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 3 repeats 10.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,10)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,10,10)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,10,10,10)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,10,10,10,10)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,10,10,10,10,10)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,10,10,10,10,10,10)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,10,10,10,10,10,10,10)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,10,10,10,10,10,10,10,10)$Chr(131)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 3 repeats 4.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,4)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,4,4)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,4,4,4)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,4,4,4,4)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,4,4,4,4,4)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,4,4,4,4,4,4)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,4,4,4,4,4,4,4)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,4,4,4,4,4,4,4,4)$Chr(131)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 3: 31 leading, 27 behind.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,31)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,31,27)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,31,27,27)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,31,27,27,27)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,31,27,27,27,27)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,31,27,27,27,27,27)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,31,27,27,27,27,27,27)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,31,27,27,27,27,27,27,27)$Chr(131)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 3 repeats 31.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,31)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,31,31)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,31,31,31)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,31,31,31,31)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,31,31,31,31,31)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,31,31,31,31,31,31)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,31,31,31,31,31,31,31)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,31,31,31,31,31,31,31,31)$Chr(131)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 3: the last n entries of the fixed sequence ending in 16.
            If intoBar = 1 Then Return "$CustomChar(3,0,0,0,0,0,0,0,16)$Chr(131)"
            If intoBar = 2 Then Return "$CustomChar(3,0,0,0,0,0,0,24,16)$Chr(131)"
            If intoBar = 3 Then Return "$CustomChar(3,0,0,0,0,0,24,24,16)$Chr(131)"
            If intoBar = 4 Then Return "$CustomChar(3,0,0,0,0,28,24,24,16)$Chr(131)"
            If intoBar = 5 Then Return "$CustomChar(3,0,0,0,28,28,24,24,16)$Chr(131)"
            If intoBar = 6 Then Return "$CustomChar(3,0,0,30,28,28,24,24,16)$Chr(131)"
            If intoBar = 7 Then Return "$CustomChar(3,0,30,30,28,28,24,24,16)$Chr(131)"
            If intoBar = 8 Then Return "$CustomChar(3,31,30,30,28,28,24,24,16)$Chr(131)"
            Return "$Flash(X$)$"

        End If

        ' Unknown style numbers get the same fallback string as unknown levels.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Slot 4 paired with Chr(132); the level and style tables are the same as in function1.
    ''' </summary>
    Function function4(ByVal param1 As String, ByVal param2 As String) As String


        ' Help pair test before conversion, as in the other bar methods.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked values: "75" gives 600 / 100 = 6.0 → 6, and "88" gives 7.04 → 7. A reading of "0"
        ' gives 0 and returns the space below.
        Dim intoBar As Long = param1 * 8 / 100


        ' param2 is compared numerically, so style text must convert to a number or this line
        ' raises an exception.
        If param2 = 1 Then
            ' Level 0 gives a space and no slot-4 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 4 repeats 14; level 6 ("75") has six 14s behind two zeros.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,14)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,14,14)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,14,14,14)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,14,14,14,14)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,14,14,14,14,14)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,14,14,14,14,14,14)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,14,14,14,14,14,14,14)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,14,14,14,14,14,14,14,14)$Chr(132)"
            ' Fallback for levels outside 0 to 8.
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 4: 31 leading, 17 behind.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,31)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,31,17)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,31,17,17)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,31,17,17,17)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,31,17,17,17,17)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,31,17,17,17,17,17)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,31,17,17,17,17,17,17)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,31,17,17,17,17,17,17,17)$Chr(132)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 4 repeats 10.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,10)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,10,10)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,10,10,10)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,10,10,10,10)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,10,10,10,10,10)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,10,10,10,10,10,10)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,10,10,10,10,10,10,10)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,10,10,10,10,10,10,10,10)$Chr(132)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 4 repeats 4; at level 8 all nine numbers in the call are 4, the slot
            ' number included.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,4)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,4,4)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,4,4,4)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,4,4,4,4)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,4,4,4,4,4)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,4,4,4,4,4,4)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,4,4,4,4,4,4,4)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,4,4,4,4,4,4,4,4)$Chr(132)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 4: 31 leading, 27 behind.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,31)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,31,27)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,31,27,27)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,31,27,27,27)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,31,27,27,27,27)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,31,27,27,27,27,27)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,31,27,27,27,27,27,27)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,31,27,27,27,27,27,27,27)$Chr(132)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 4 repeats 31.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,31)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,31,31)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,31,31,31)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,31,31,31,31)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,31,31,31,31,31)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,31,31,31,31,31,31)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,31,31,31,31,31,31,31)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,31,31,31,31,31,31,31,31)$Chr(132)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 4; level 7 ("88" → 7) keeps all but the leading 31, so the list
            ' starts with a zero.
            If intoBar = 1 Then Return "$CustomChar(4,0,0,0,0,0,0,0,16)$Chr(132)"
            If intoBar = 2 Then Return "$CustomChar(4,0,0,0,0,0,0,24,16)$Chr(132)"
            If intoBar = 3 Then Return "$CustomChar(4,0,0,0,0,0,24,24,16)$Chr(132)"
            If intoBar = 4 Then Return "$CustomChar(4,0,0,0,0,28,24,24,16)$Chr(132)"
            If intoBar = 5 Then Return "$CustomChar(4,0,0,0,28,28,24,24,16)$Chr(132)"
            If intoBar = 6 Then Return "$CustomChar(4,0,0,30,28,28,24,24,16)$Chr(132)"
            If intoBar = 7 Then Return "$CustomChar(4,0,30,30,28,28,24,24,16)$Chr(132)"
            If intoBar = 8 Then Return "$CustomChar(4,31,30,30,28,28,24,24,16)$Chr(132)"
            Return "$Flash(X$)$"

        End If

        ' Fallback for a numeric param2 outside 1 to 7.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Slot 5 paired with Chr(133); the tables are the same as in function1.
    ''' </summary>
    Function function5(ByVal param1 As String, ByVal param2 As String) As String


        ' Help pair test before conversion.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked values: "94" gives 7.52 → 8, and "106.25" gives exactly 8.5, which rounds to the
        ' even 8, so it still draws the top step; "106.26" gives 8.5008 → 9 and falls to the
        ' fallback.
        Dim intoBar As Long = param1 * 8 / 100


        ' Numeric style selection, 1 through 7 in order.
        If param2 = 1 Then
            ' Level 0 gives a space and no slot-5 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 5 repeats 14.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,14)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,14,14)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,14,14,14)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,14,14,14,14)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,14,14,14,14,14)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,14,14,14,14,14,14)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,14,14,14,14,14,14,14)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,14,14,14,14,14,14,14,14)$Chr(133)"
            ' Fallback for levels outside 0 to 8, including the 9 produced by "106.26".
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 5: 31 leading, 17 behind.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,31)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,31,17)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,31,17,17)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,31,17,17,17)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,31,17,17,17,17)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,31,17,17,17,17,17)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,31,17,17,17,17,17,17)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,31,17,17,17,17,17,17,17)$Chr(133)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 5 repeats 10.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,10)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,10,10)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,10,10,10)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,10,10,10,10)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,10,10,10,10,10)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,10,10,10,10,10,10)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,10,10,10,10,10,10,10)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,10,10,10,10,10,10,10,10)$Chr(133)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 5 repeats 4.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,4)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,4,4)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,4,4,4)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,4,4,4,4)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,4,4,4,4,4)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,4,4,4,4,4,4)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,4,4,4,4,4,4,4)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,4,4,4,4,4,4,4,4)$Chr(133)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 5: 31 leading, 27 behind; for this method both the slot and the
            ' style number are 5, but they come from different places, the slot from the method
            ' and the style from param2.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,31)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,31,27)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,31,27,27)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,31,27,27,27)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,31,27,27,27,27)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,31,27,27,27,27,27)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,31,27,27,27,27,27,27)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,31,27,27,27,27,27,27,27)$Chr(133)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 5 repeats 31.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,31)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,31,31)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,31,31,31)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,31,31,31,31)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,31,31,31,31,31)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,31,31,31,31,31,31)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,31,31,31,31,31,31,31)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,31,31,31,31,31,31,31,31)$Chr(133)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 5 keeps the last n entries of the fixed sequence.
            If intoBar = 1 Then Return "$CustomChar(5,0,0,0,0,0,0,0,16)$Chr(133)"
            If intoBar = 2 Then Return "$CustomChar(5,0,0,0,0,0,0,24,16)$Chr(133)"
            If intoBar = 3 Then Return "$CustomChar(5,0,0,0,0,0,24,24,16)$Chr(133)"
            If intoBar = 4 Then Return "$CustomChar(5,0,0,0,0,28,24,24,16)$Chr(133)"
            If intoBar = 5 Then Return "$CustomChar(5,0,0,0,28,28,24,24,16)$Chr(133)"
            If intoBar = 6 Then Return "$CustomChar(5,0,0,30,28,28,24,24,16)$Chr(133)"
            If intoBar = 7 Then Return "$CustomChar(5,0,30,30,28,28,24,24,16)$Chr(133)"
            If intoBar = 8 Then Return "$CustomChar(5,31,30,30,28,28,24,24,16)$Chr(133)"
            Return "$Flash(X$)$"

        End If

        ' Fallback for a numeric param2 outside 1 to 7.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Slot 6 paired with Chr(134); the tables are the same as in function1.
    ''' </summary>
    Function function6(ByVal param1 As String, ByVal param2 As String) As String


        ' Help pair test before conversion.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked values for the low end: "-6" gives -0.48 → 0 and returns a space, while "-7"
        ' gives -0.56 → -1 and returns the fallback, so negative readings are not clamped to zero.
        Dim intoBar As Long = param1 * 8 / 100


        ' Numeric style selection, 1 through 7 in order.
        If param2 = 1 Then
            ' Level 0 gives a space and no slot-6 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 6 repeats 14.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,14)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,14,14)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,14,14,14)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,14,14,14,14)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,14,14,14,14,14)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,14,14,14,14,14,14)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,14,14,14,14,14,14,14)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,14,14,14,14,14,14,14,14)$Chr(134)"
            ' Fallback for levels outside 0 to 8.
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 6: 31 leading, 17 behind.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,31)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,31,17)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,31,17,17)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,31,17,17,17)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,31,17,17,17,17)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,31,17,17,17,17,17)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,31,17,17,17,17,17,17)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,31,17,17,17,17,17,17,17)$Chr(134)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 6 repeats 10.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,10)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,10,10)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,10,10,10)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,10,10,10,10)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,10,10,10,10,10)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,10,10,10,10,10,10)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,10,10,10,10,10,10,10)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,10,10,10,10,10,10,10,10)$Chr(134)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 6 repeats 4.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,4)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,4,4)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,4,4,4)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,4,4,4,4)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,4,4,4,4,4)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,4,4,4,4,4,4)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,4,4,4,4,4,4,4)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,4,4,4,4,4,4,4,4)$Chr(134)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 6: 31 leading, 27 behind.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,31)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,31,27)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,31,27,27)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,31,27,27,27)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,31,27,27,27,27)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,31,27,27,27,27,27)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,31,27,27,27,27,27,27)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,31,27,27,27,27,27,27,27)$Chr(134)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 6 repeats 31.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,31)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,31,31)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,31,31,31)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,31,31,31,31)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,31,31,31,31,31)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,31,31,31,31,31,31)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,31,31,31,31,31,31,31)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,31,31,31,31,31,31,31,31)$Chr(134)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 6 keeps the last n entries of the fixed sequence.
            If intoBar = 1 Then Return "$CustomChar(6,0,0,0,0,0,0,0,16)$Chr(134)"
            If intoBar = 2 Then Return "$CustomChar(6,0,0,0,0,0,0,24,16)$Chr(134)"
            If intoBar = 3 Then Return "$CustomChar(6,0,0,0,0,0,24,24,16)$Chr(134)"
            If intoBar = 4 Then Return "$CustomChar(6,0,0,0,0,28,24,24,16)$Chr(134)"
            If intoBar = 5 Then Return "$CustomChar(6,0,0,0,28,28,24,24,16)$Chr(134)"
            If intoBar = 6 Then Return "$CustomChar(6,0,0,30,28,28,24,24,16)$Chr(134)"
            If intoBar = 7 Then Return "$CustomChar(6,0,30,30,28,28,24,24,16)$Chr(134)"
            If intoBar = 8 Then Return "$CustomChar(6,31,30,30,28,28,24,24,16)$Chr(134)"
            Return "$Flash(X$)$"

        End If

        ' Fallback for a numeric param2 outside 1 to 7.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Slot 7 paired with Chr(135); the tables are the same as in function1.
    ''' </summary>
    Function function7(ByVal param1 As String, ByVal param2 As String) As String


        ' Help pair test before conversion.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked value: "62.5" gives 500 / 100 = 5.0 → 5, an exact step with no rounding; "68.75"
        ' gives 5.5 and rounds to the even 6.
        Dim intoBar As Long = param1 * 8 / 100


        ' Numeric style selection, 1 through 7 in order.
        If param2 = 1 Then
            ' Level 0 gives a space and no slot-7 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 7 repeats 14; level 5 ("62.5") has five 14s behind three zeros.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,14)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,14,14)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,14,14,14)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,14,14,14,14)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,14,14,14,14,14)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,14,14,14,14,14,14)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,14,14,14,14,14,14,14)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,14,14,14,14,14,14,14,14)$Chr(135)"
            ' Fallback for levels outside 0 to 8.
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 7: 31 leading, 17 behind.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,31)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,31,17)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,31,17,17)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,31,17,17,17)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,31,17,17,17,17)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,31,17,17,17,17,17)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,31,17,17,17,17,17,17)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,31,17,17,17,17,17,17,17)$Chr(135)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 7 repeats 10.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,10)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,10,10)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,10,10,10)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,10,10,10,10)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,10,10,10,10,10)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,10,10,10,10,10,10)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,10,10,10,10,10,10,10)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,10,10,10,10,10,10,10,10)$Chr(135)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 7 repeats 4.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,4)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,4,4)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,4,4,4)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,4,4,4,4)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,4,4,4,4,4)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,4,4,4,4,4,4)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,4,4,4,4,4,4,4)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,4,4,4,4,4,4,4,4)$Chr(135)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 7: 31 leading, 27 behind.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,31)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,31,27)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,31,27,27)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,31,27,27,27)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,31,27,27,27,27)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,31,27,27,27,27,27)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,31,27,27,27,27,27,27)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,31,27,27,27,27,27,27,27)$Chr(135)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 7 repeats 31.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,31)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,31,31)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,31,31,31)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,31,31,31,31)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,31,31,31,31,31)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,31,31,31,31,31,31)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,31,31,31,31,31,31,31)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,31,31,31,31,31,31,31,31)$Chr(135)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 7; level 5 ("62.5") ends 28,28,24,24,16 behind three zeros.
            If intoBar = 1 Then Return "$CustomChar(7,0,0,0,0,0,0,0,16)$Chr(135)"
            If intoBar = 2 Then Return "$CustomChar(7,0,0,0,0,0,0,24,16)$Chr(135)"
            If intoBar = 3 Then Return "$CustomChar(7,0,0,0,0,0,24,24,16)$Chr(135)"
            If intoBar = 4 Then Return "$CustomChar(7,0,0,0,0,28,24,24,16)$Chr(135)"
            If intoBar = 5 Then Return "$CustomChar(7,0,0,0,28,28,24,24,16)$Chr(135)"
            If intoBar = 6 Then Return "$CustomChar(7,0,0,30,28,28,24,24,16)$Chr(135)"
            If intoBar = 7 Then Return "$CustomChar(7,0,30,30,28,28,24,24,16)$Chr(135)"
            If intoBar = 8 Then Return "$CustomChar(7,31,30,30,28,28,24,24,16)$Chr(135)"
            Return "$Flash(X$)$"

        End If

        ' Fallback for a numeric param2 outside 1 to 7.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Slot 8 paired with Chr(136), the last of the eight bar methods; the tables are the same as
    ''' in function1.
    ''' </summary>
    Function function8(ByVal param1 As String, ByVal param2 As String) As String


        ' Help pair test before conversion.
        If param1 = "about" And param2 = "function" Then Return " param1=value.  param2=style."


        ' Worked value: "100" gives 800 / 100 = 8.0 → 8, the top step; anything from about 93.75
        ' up to 106.25 also rounds to 8.
        Dim intoBar As Long = param1 * 8 / 100


        ' Numeric style selection, 1 through 7 in order.
        If param2 = 1 Then
            ' Level 0 gives a space and no slot-8 definition.
            If intoBar = 0 Then Return " "
            ' Style 1 in slot 8 repeats 14.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,14)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,14,14)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,14,14,14)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,14,14,14,14)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,14,14,14,14,14)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,14,14,14,14,14,14)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,14,14,14,14,14,14,14)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,14,14,14,14,14,14,14,14)$Chr(136)"
            ' Fallback for levels outside 0 to 8.
            Return "$Flash(X$)$"

        ElseIf param2 = 2 Then
            ' Style 2 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 2 in slot 8: 31 leading, 17 behind.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,31)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,31,17)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,31,17,17)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,31,17,17,17)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,31,17,17,17,17)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,31,17,17,17,17,17)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,31,17,17,17,17,17,17)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,31,17,17,17,17,17,17,17)$Chr(136)"
            Return "$Flash(X$)$"

        ElseIf param2 = 3 Then
            ' Style 3 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 3 in slot 8 repeats 10.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,10)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,10,10)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,10,10,10)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,10,10,10,10)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,10,10,10,10,10)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,10,10,10,10,10,10)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,10,10,10,10,10,10,10)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,10,10,10,10,10,10,10,10)$Chr(136)"
            Return "$Flash(X$)$"

        ElseIf param2 = 4 Then
            ' Style 4 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 4 in slot 8 repeats 4.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,4)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,4,4)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,4,4,4)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,4,4,4,4)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,4,4,4,4,4)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,4,4,4,4,4,4)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,4,4,4,4,4,4,4)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,4,4,4,4,4,4,4,4)$Chr(136)"
            Return "$Flash(X$)$"

        ElseIf param2 = 5 Then
            ' Style 5 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 5 in slot 8: 31 leading, 27 behind.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,31)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,31,27)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,31,27,27)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,31,27,27,27)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,31,27,27,27,27)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,31,27,27,27,27,27)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,31,27,27,27,27,27,27)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,31,27,27,27,27,27,27,27)$Chr(136)"
            Return "$Flash(X$)$"

        ElseIf param2 = 6 Then
            ' Style 6 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 6 in slot 8 repeats 31; level 8 ("100") sets all eight values to 31.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,31)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,31,31)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,31,31,31)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,31,31,31,31)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,31,31,31,31,31)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,31,31,31,31,31,31)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,31,31,31,31,31,31,31)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,31,31,31,31,31,31,31,31)$Chr(136)"
            Return "$Flash(X$)$"


        ElseIf param2 = 7 Then
            ' Style 7 shares the level-0 space.
            If intoBar = 0 Then Return " "
            ' Style 7 in slot 8 keeps the last n entries of the fixed sequence.
            If intoBar = 1 Then Return "$CustomChar(8,0,0,0,0,0,0,0,16)$Chr(136)"
            If intoBar = 2 Then Return "$CustomChar(8,0,0,0,0,0,0,24,16)$Chr(136)"
            If intoBar = 3 Then Return "$CustomChar(8,0,0,0,0,0,24,24,16)$Chr(136)"
            If intoBar = 4 Then Return "$CustomChar(8,0,0,0,0,28,24,24,16)$Chr(136)"
            If intoBar = 5 Then Return "$CustomChar(8,0,0,0,28,28,24,24,16)$Chr(136)"
            If intoBar = 6 Then Return "$CustomChar(8,0,0,30,28,28,24,24,16)$Chr(136)"
            If intoBar = 7 Then Return "$CustomChar(8,0,30,30,28,28,24,24,16)$Chr(136)"
            If intoBar = 8 Then Return "$CustomChar(8,31,30,30,28,28,24,24,16)$Chr(136)"
            Return "$Flash(X$)$"

        End If

        ' Fallback for a numeric param2 outside 1 to 7.
        Return "$Flash(X$)$"


    End Function

    ''' <summary>
    ''' Identification method: it does no numeric conversion, so any argument text is accepted
    ''' without an exception.
    ''' </summary>
    Function function20(ByVal param1 As String, ByVal param2 As String) As String

        ' Unlike the bar methods this uses Or, so param1 = "about" alone or param2 = "function"
        ' alone is enough to return the contact line. Both comparisons still run, since Or does
        ' not short-circuit.
        If param1 = "about" Or param2 = "function" Then Return " www.plugin-author.example"

        ' Every other argument pair returns the fixed name line.
        Return " tinybar.dll version 0.2 by pluginauthor"

    End Function

    ''' <summary>
    ''' Returns a constant 100 on every call; with no fields in the class, nothing changes it
    ''' between calls.
    ''' </summary>
    Function GetMinRefreshInterval() As Integer
        Return 100
    End Function

End Class
