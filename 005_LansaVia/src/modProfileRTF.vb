Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Holds no fields of its own. Every Sub writes to file number 1 through PrintLine, so that number
''' must already be open for output when any of them runs; PrintLine on an unopened number raises a
''' runtime error instead of skipping the text. Each call writes one full line ending in a line
''' break, which is why long passages are built as a single string with &amp; and line
''' continuations.
''' </summary>
Module modProfileRTF
    ''' <summary>
    ''' Takes no profile or GenType data, so the acknowledgement prints identically for every
    ''' respondent; the only variable part is whatever UKUS returns for the single word passed to
    ''' it.
    ''' </summary>
    Public Sub RTFAck()

        ' The <p><p> at the end of the string is the paragraph separation inside the report text;
        ' the line break PrintLine adds after it only separates lines in the file.
        PrintLine(1, "The <b> learning styles Questionnaire </b> was devised by Dr Martin Hale and Professor Irene Ward. " & _
        "The text of this report has been adapted by Dr Susan Clarke from <b> The Manual of learning styles </b> " & _
        "and the Software was written by Tom Fisher. <p><p> ")


        ' UKUS's result is spliced between spaces already present in the neighbouring literals, so
        ' it has to come back as the bare word with no padding for the sentence to read correctly.
        PrintLine(1, "The four learning styles reflect different parts of the learning cycle but are inter-connected. " & _
        "Each style leads to a particular type of " & UKUS("behaviour") & " which can, on rare occasions, appear to be similar. " & _
        "Be sure therefore to read " & _
        "the text carefully because otherwise subtleties can be missed! <p><p>")

    End Sub
    
    Public Sub getHiKeyRTF(ByRef N As NewProfileRecord, ByRef G As GenType, ByRef nTt As Short)
        
        ' nTt is only read here; though passed ByRef it is never assigned, so an element of
        ' Tp.iTOdr can be handed in without the ranking being altered.
        Select Case nTt
            Case 0
                PrintLine(1, "<b> Key questions for Activists</b> <p><p>")
                ' Across the report templates the GenType entries fill set grammatical slots:
                ' Gen(0) opens a sentence as the subject, Gen(1) is the subject inside a sentence,
                ' Gen(2) is the object and also takes a literal 'self' for the reflexive, Gen(3)
                ' is the possessive and Gen(4) the possessive that opens a sentence. A GenType
                ' holding forms in other slots would garble most templates at once.
                PrintLine(1, "Will " & Trim(N.PFirstName) & " learn something new, that " & G.Gen(1) & " didn't know/couldn't do before? <p>")
                PrintLine(1, "Will there be a wide variety of different activities? (" & G.Gen(0) & " will not want to sit and listen for more that an hour at a stretch!). <p>")
                PrintLine(1, "Will it be OK for " & G.Gen(2) & " to have a go/let " & G.Gen(3) & " hair down/make mistakes/have fun? <p>")
                ' Every block's last question ends with <p><p>, so when RTFKeyQ3 calls this Sub
                ' several times in a row, each style's checklist is separated from the next by a
                ' blank paragraph.
                PrintLine(1, "Will " & G.Gen(1) & " encounter some tough problems and challenges? <p><p>")
            Case 1
                PrintLine(1, "<b> Key questions for Reflectors</b> <p><p>")
                PrintLine(1, "Will " & G.Gen(1) & " be given adequate time to consider, assimilate and prepare? <p>")
                PrintLine(1, "Will there be opportunities/facilities to assemble relevant information? <p>")
                PrintLine(1, "Will there be opportunities to listen to other people's points of views - preferably a wide cross-section of people with a variety of views? <p>")
                PrintLine(1, "Will " & G.Gen(1) & " be under pressure to be slap-dash or to " & UKUS("extemporise") & " ? <p><p>")
            Case 2
                PrintLine(1, "<b> Key questions for Theorists</b> <p><p>""")
                PrintLine(1, "Will there be lots of opportunities to question? <p>")
                PrintLine(1, "Do the objectives and programmed of events indicate a clear structure and purpose? <p>")
                PrintLine(1, "Will " & G.Gen(1) & " encounter complex ideas and concepts that are likely to stretch " & G.Gen(2) & "? <p>")
                PrintLine(1, "Are the approaches uses and concepts to be explored 'respectable' (i.e. sound and valid)? <p>")
                PrintLine(1, "Shall " & G.Gen(1) & " be with people of similar " & UKUS("calibre") & "? <p><p>")
            Case 3
                PrintLine(1, "<b> Key questions for Pragmatists</b> <p><p>")
                PrintLine(1, "Will there be ample opportunities to practice and experiment? <p>")
                PrintLine(1, "Will there be lots of practical tips and techniques? <p>")
                PrintLine(1, "Will real problems be addressed and result in action plans to tackle some of " & G.Gen(3) & " current problems? <p>")
                PrintLine(1, "Will " & G.Gen(1) & " be exposed to experts who know how to/can do it themselves? <p><p>")
        End Select
    End Sub

    ''' <summary>
    ''' Prints the Section 2 heading inside a size-3 font block and the lead-in that introduces the
    ''' style checklists. RT = 2 inserts the longer paragraph on matching preference and activity
    ''' before the lead-in; any other RT value skips it, and the two closing paragraphs print in
    ''' either case.
    ''' </summary>
    Public Sub RTFIntro2(ByRef nR As NewProfileRecord, ByRef Gp As GenType, ByRef RT As Short)
        
        PrintLine(1, "<br/><font size ='3'>")
        ' Trim strips leading and trailing spaces from PFirstName so the appended 's sits directly
        ' after the name; the first name is trimmed the same way wherever this module prints it.
        PrintLine(1, "<b> SECTION 2: Learning activities which suit " & Trim(nR.PFirstName) & "'s style</b></font>  <p><p><br/><br/>")

        ' The same RT = 2 test gates optional paragraphs in RTFIntro1, RTFIntro3 and RTFImprove4
        ' as well, so one RT value switches all four openers between the fuller and the shorter
        ' wording together.
        If RT = 2 Then
            PrintLine(1, "Just as some individuals have a preference for one learning style, so some learning activities " & _
            "are strongly geared to one style of learning. Where " & Gp.Gen(3) & " preference and the activity to which " & _
            Trim(nR.PFirstName) & " is exposed involve the same style, " & _
            Gp.Gen(1) & " is likely to learn. If there is a mismatch " & Gp.Gen(1) & " is much less likely to learn. The" & _
            " warning for the individual is that courses and other development activities generally do not take account of this " & _
             "except in a rather unstructured way which does not really cater for the individual. The most that is done " & _
             "is to provide a variety of 'teaching methods' on a programme in the hope that everyone will find something " & _
             "suitable. <p>")

        End If

        PrintLine(1, "In this section we show how " & Trim(nR.PFirstName) & " can choose " & _
        "activities which are likely to dovetail with " & Gp.Gen(3) & " learning style. It " & _
        "shows also activities that " & Gp.Gen(1) & " would do well to avoid unless given special help in coping with " & _
        "them. ")

        ' Ends with <p><p>, so the next text written to the file starts a new paragraph.
        PrintLine(1, "The following checklist is a useful guide towards learning activities that suit " & _
                   Gp.Gen(3) & " preferred learning style. <p><p> ")

        PrintLine(1, "</font>")
    End Sub
    
    Public Sub RTFSummary1(ByRef nR As NewProfileRecord, ByRef Gp As GenType, ByRef Sc As ScrType)
        'Here they should have the profiles already arranged in order starting with the most preferred trait:
        PrintLine(1, "<font size ='2'>")
        ' The heading and both paragraphs below sit inside the size-2 font block opened just above
        ' and closed by the final </font>, whichever HiAR branch runs.
        PrintLine(1, "<b> Summary </b> <p><p>")
        PrintLine(1, "Overall, " & Trim(nR.PFirstName) & " has a " & PAdj(0) & " preference for being an<b>  Activist</b>, " & _
        PAdj(2) & " preference for being a<b>  Reflector</b>, a " & PAdj(3) & " preference for being a<b>  Theorist</b>, and a " & PAdj(6) & " preference for being a<b>  Pragmatist</b>. " & _
        "In short, these results indicate " & Gp.Gen(1) & " is " & PAdj(4) & " about getting involved with " & _
        "new activities; is " & PAdj(1) & " at standing back and pondering; is " & _
        PAdj(7) & " at adapting and integrating observations into new ideas and is " & _
        PAdj(5) & " to try things out to see if they work in practice. " & _
        "<p><p>")

        ' Any nonzero HiAR, not just 1, selects the paragraph reconciling 'get involved' with
        ' 'stand back and ponder'; zero writes a bare <p> instead. GetPrefRTF makes its own,
        ' separate decision about the same pairing from NmScore(0) and NmScore(1), independent of
        ' HiAR.
        If Sc.HiAR <> 0 Then
            PrintLine(1, "That " & Trim(nR.PFirstName) & " can both 'get involved' and 'stand back and ponder' is not " & _
            "contradictory since it reflects an ability to choose either type of learning style depending on the " & _
            "acPropriateness of the situation. <p><p>")
        Else
            PrintLine(1, "<p> ")
        End If
        PrintLine(1, "</font>")
    End Sub
    
    ''' <summary>
    ''' Picks which styles get key questions: only those in the top rank group of TStr, most
    ''' preferred first. The mapping, shared with RTFPreferences, is that the k-th character of TStr
    ''' labels iTOdr(3 - k) and equal characters mark a tie. So '0123', '0122', '0112' and '0111'
    ''' give iTOdr(3) alone; '0012' and '0011' give iTOdr(3) then iTOdr(2); '0001' adds iTOdr(1);
    ''' '0000' prints all four.
    ''' </summary>
    Public Sub RTFKeyQ3(ByRef nR As NewProfileRecord, ByRef Tp As PriType, ByRef Gp As GenType)
       
        'Present the key questions in order starting with the most preferred style:
        Select Case Tp.TStr
            ' Only these eight exact strings match; with no Case Else, any other TStr prints no
            ' key questions at all. Example: TStr '0012' with iTOdr(3) = 2 and iTOdr(2) = 0 prints
            ' the Theorist checklist followed by the Activist one.
            Case "0123"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
            Case "0122"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
            Case "0012"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(2))
            Case "0112"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
            Case "0111"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
            Case "0011"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(2))
            Case "0001"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(2))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(1))
            Case "0000"
                getHiKeyRTF(nR, Gp, Tp.iTOdr(3))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(2))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(1))
                getHiKeyRTF(nR, Gp, Tp.iTOdr(0))
        End Select
    End Sub

    ''' <summary>
    ''' Alternative Section 1 opener for a profile whose four styles are all low, written inside a
    ''' size-2 font block. It asks the reader to check the items answered 'False' but does not list
    ''' them; RTFFalseQ4 is the writer here that prints the items whose answer character is 'N'.
    ''' </summary>
    Public Sub RTFIntroLow(ByRef nR As NewProfileRecord, ByRef Gp As GenType)
        
        PrintLine(1, "<font size ='2'>")
        PrintLine(1, "<b>  SECTION 1: " & Trim(nR.PFirstName) & "'s learning style.</b> <p><p>")

        
        PrintLine(1, "All four learning styles indicate quite a low preference. Below are those questions which " & _
        "were answered 'False.' Is " & Trim(nR.PFirstName) & " sure that all these questions were answered accurately? " & _
        "<p><p>")
        PrintLine(1, "</font>")
    End Sub

    ''' <summary>
    ''' Section 6 text, constant apart from the first name and Gen forms. It reads no scores, TStr
    ''' or RT, so its structure is identical for every profile: heading, the four-stage table, the
    ''' procedure paragraphs and two numbered log headings.
    ''' </summary>
    Public Sub RTFIntro6(ByRef nR As NewProfileRecord, ByRef Gp As GenType)
                
        PrintLine(1, "<font size ='3'>")
        PrintLine(1, "<b>  SECTION 6: Keeping a Learning Log</b> </font><font size ='2'> <p><p><br/><br/>")

        ' Here, and in several writers below, a suffix is glued straight onto UKUS's result: 'd'
        ' here, 's' after 'analyse' and 'recognise' elsewhere. UKUS therefore has to return a stem
        ' that accepts that suffix, with no trailing space, or the inflected word splits apart.
        PrintLine(1, "<font size ='2'>As we have " & UKUS("emphasise") & "d earlier, learning should not be left to chance. It is best done as a deliberate, conscious " & _
        "process. To aid " & "this we suggest " & Trim(nR.PFirstName) & " develops the habit of keeping a learning log. This is an idea that tends to appeal to Reflectors but to horrify Activists! " & _
        "Fundamentally learning " & "from experience is a four stage process: <p><p>")

        ' Columns are aligned with repeated <t> tokens whose count varies by row (four after
        ' 'Stage', two after 'Having an experience', one after 'Reviewing the experience'), so
        ' changing a label's length needs that row's token count adjusted to keep the second
        ' column aligned.
        PrintLine(1, "<font size ='2'><b><t> Stage<t><t><t><t> Most suited to</b><p> ")
        PrintLine(1, "<font size ='2'>1.<t> Having an experience<t><t> (Activist)<p> ")
        PrintLine(1, "2.<t> Reviewing the experience<t> (Reflector)<p> ")
        PrintLine(1, "3.<t> Concluding from experience<t> (Theorist)<p> ")
        PrintLine(1, "4.<t> Planning the next steps<t><t> (Pragmatist)<p><p> ")

        ' 'steps 2, 3 and 4' points at the numbered rows of the table just above; renumbering or
        ' reordering that table means editing this sentence as well.
        PrintLine(1, "The learning log especially helps " & Trim(nR.PFirstName) & " to carry out steps 2, 3 and 4. Keeping a log also helps " & _
        "'force' " & Gp.Gen(2) & " (if that is what it takes) to search out and take learning opportunities since the " & _
        "discipline of making log entries puts a certain amount of pressure on " & Gp.Gen(2) & " to have something to enter! " & _
        "Each time " & Gp.Gen(1) & " uses " & Gp.Gen(3) & " learning log we recommend " & Gp.Gen(1) & " follow this procedure: <p><p>")

        
        PrintLine(1, "<t> Think back over the experience and select a part of it (a 15 minutes period or so) that was " & _
        "significant or important. <p>")
        PrintLine(1, "<t> Write a detailed account of what happened during that period of the activity. " & Gp.Gen(0) & " " & _
        "should not at this stage put any effort into deciding what was learned -just concentrate on describing what " & _
        "actually happened. <p>")
        PrintLine(1, "<t> Then, " & Gp.Gen(1) & " should list " & Gp.Gen(3) & " conclusions as " & _
        "a result of the experience. These are, in effect, learning points and should not be limited in number, " & _
        "practicality or quality. <p><p>")
        PrintLine(1, "<t> Finally, " & Gp.Gen(1) & " " & _
        "should decide what " & Gp.Gen(1) & " wants to implement in the future and work out an " & _
        "action plan which covers: What " & Gp.Gen(1) & " is going to do and when " & Gp.Gen(1) & " is going to do it " & _
        Gp.Gen(1) & " should spell out the action plan as " & _
        "precisely as possible so that " & Trim(nR.PFirstName) & " is clear about what " & Gp.Gen(1) & " " & _
        "has to do and that it is realistic. " & Gp.Gen(0) & " can design " & _
        Gp.Gen(3) & " own learning log of course, but we suggest some paper laid out with the following headings: <p><p>")

        PrintLine(1, "1.<t> Write a detailed account of what happened during the period chosen as significant and important<p><p>")
        PrintLine(1, "2.<t> List conclusions/learning points<p><p>")
        
        PrintLine(1, "</font >")
    End Sub

    ''' <summary>
    ''' Prints the Section 3 heading and the lead-in to the key-question lists. RT = 2 adds a
    ''' paragraph on interpreting course descriptions between the first sentence and the lead-in.
    ''' RTFAllHi3 prints a different 'SECTION 3' heading for the all-high case.
    ''' </summary>
    Public Sub RTFIntro3(ByRef nR As NewProfileRecord, ByRef Gp As GenType, ByRef RT As Short)
        PrintLine(1, "<font size ='3'>")
        ' The size-3 font opened on the line above is closed inside this heading string, so the
        ' body text that follows carries no font-size tag of its own.
        PrintLine(1, "<br/><b> SECTION 3: Key questions to ask when " & Trim(nR.PFirstName) & " attends a training course.</b>  </font><p><p><br/><br/> ")

        PrintLine(1, "Perhaps the most common learning experience likely to come " & Gp.Gen(3) & " way is a training course of some kind. ")

        If RT = 2 Then
            PrintLine(1, "Unfortunately course descriptions are rarely explicit about learning styles, " & _
            "and it is necessary to interpret what they provide from the way they describe the teaching methods. " & _
            "This interpretation would best be done either by a direct discussion between " & Trim(nR.PFirstName) & _
            " and the course staff, or by asking an adviser about the interpretation. ")
        End If

        ' Ends with <p><p>, and every getHiKeyRTF block starts with its own bold heading, so
        ' checklists written straight after this lead-in begin as separate paragraphs.
        PrintLine(1, "Here are some key questions that " & Gp.Gen(1) & " should ask before deciding to attend a " & _
        "training course (or, come to that, before engaging in any learning activity). <p><p>")
        PrintLine(1, "</font>")
    End Sub
    
    ''' <summary>
    ''' Prints the self-marking instructions for Section 4: mark each listed item A or B, choose at
    ''' most three, restate them and commit to actions. The last sentence stops at 'such as:' with
    ''' no list of its own; getLoBlockRTF, reached through RTFBlocks4, is the writer in this module
    ''' that produces blockage bullets.
    ''' </summary>
    Public Sub RTFLoPref4(ByRef nR As NewProfileRecord, ByRef Gp As GenType)
        PrintLine(1, "<font size ='2'>")
        PrintLine(1, Trim(nR.PFirstName) & " should now indicate which are <p><p>")
        PrintLine(1, "<font size ='2'>A     definitely not like " & Gp.Gen(2) & " (i.e. " & Gp.Gen(0) & " rarely, if ever, does them) <p><p>")
        PrintLine(1, "B     more marginal (i.e. sometimes like " & Gp.Gen(2) & " but only in specific situations). <p><p>")
        PrintLine(1, "Mark with an A or B accordingly. <p><p>")
        
        PrintLine(1, Trim(nR.PFirstName) & " should now decide which items " & Gp.Gen(1) & " most wants to " & UKUS("Practise") & ". " & _
        "It might be sensible to start with some of the B items since these are likely to be easier to tackle and " & _
        "get some early successes with. Whether " & Gp.Gen(1) & " chooses A or B items, or a mixture of the two, we " & _
        "strongly recommend that " & Gp.Gen(1) & " focuses on a maximum of three items. If " & _
        Gp.Gen(1) & " aims for more it is likely to prove too ambitious. The three items " & _
        Gp.Gen(1) & " selects are best converted into " & Gp.Gen(3) & " own words rather than merely " & _
        "copying out the original LSQ wording. <p><p>")

        PrintLine(1, "Write the items " & Gp.Gen(1) & " most wants to develop in the space below. <p><p>")
        ' Three numbered blank entries match the 'maximum of three items' advice a few lines up;
        ' changing that limit means adding or removing entries here too.
        PrintLine(1, "1. <p><p>")
        PrintLine(1, "2. <p><p>")
        PrintLine(1, "3. <p><p>")

        PrintLine(1, Gp.Gen(0) & " has now, in effect, set " & Gp.Gen(3) & " objectives. The next step " & _
        "is to commit " & Gp.Gen(2) & "self to some actions that will give " & Gp.Gen(2) & _
        " practice. Take account of blockages that currently inhibit " & Gp.Gen(2) & " such " & _
        "as: <p><p> ")
        
        PrintLine(1, "</font>")
    End Sub

    ''' <summary>
    ''' Closing paragraph for Section 2; it uses only the trimmed first name and wraps itself in its
    ''' own size-2 font block.
    ''' </summary>
    Public Sub RTFOutro2(ByRef nR As NewProfileRecord)
        PrintLine(1, "<font size ='2'>")
        PrintLine(1, "We hope these checklists will guide " & Trim(nR.PFirstName) & " towards suitable learning " & _
        "experiences. The experiences could vary between attending a course, seminar or conference; taking " & _
        "part in a workshop; participating on a working party; tackling a special assignment and so on. <p><p>")
        PrintLine(1, "</font>")
    End Sub

    Public Sub getHiP2RTF(ByRef N As NewProfileRecord, ByRef G As GenType, ByRef nTt As Short)
        'get highest preferences:
        Select Case nTt
            Case 0
                PPABest(G, N)
                PPALeastRTF(G, N)
            Case 1
                PPRBest(G, N)
                PPRLeast(G, N)
            Case 2
                PPTBest(G, N)
                PPTLeast(G, N)
            Case 3
                PPPBest(G, N)
                PPPLeast(G, N)
        End Select
    End Sub

    Public Sub PPPBest(ByRef G As GenType, ByRef N As NewProfileRecord)
        'based on: pp 30-31 'Manual of LSQ'
        
        PrintLine(1, "<font size ='2'>")
        ' Each bullet starts with the literal <t> token and ends with <p>; the last ends with <p>
        ' <p> to close the list.
        PrintLine(1, "With a preference for the<b>  Pragmatist</b>  style " & Trim(N.PFirstName) & " will learn best " & _
                  "from activities where: <p><p>")
        PrintLine(1, "<t> there is an obvious link between the subject matter and a problem or opportunity on " & _
                  "the job. <p>")

        PrintLine(1, "<t> " & G.Gen(1) & " is shown techniques for doing things with obvious practical advantages (i.e. " & _
                  "how to save time, how to make a good first impression, how to deal with awkward people). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has the chance to try out and practice techniques " & _
                  "with coaching/ feedback from a credible expert (i.e. someone who is successful and can do the " & _
                  "techniques themselves). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is exposed to a model " & G.Gen(1) & " can emulate (i.e. a " & _
                  "respected boss, a demonstration from someone with a proven track record, lots of examples/ anecdotes, " & _
                  "a film showing how its done). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is given techniques currently applicable to " & G.Gen(1) & " own jobs. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is given immediate opportunities to implement what " & G.Gen(1) & " " & _
                  "has learned. <p>")
        PrintLine(1, "<t> there is high face validity in the learning activity (i.e. " & _
                  "good simulations, 'real' problems). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can concentrate on practical issues (i.e. drawing up action " & _
                  "plans with an obvious end product, suggesting short cuts, giving tips). <p> <p>")
        PrintLine(1, "</font>")
    End Sub

    ''' <summary>
    ''' Opens Section 4 with a size-3 heading. The closing sentence announces a list of 'False'
    ''' items that this Sub does not print; those items come from RTFFalseQ4, which writes one line
    ''' per answer character 'N'.
    ''' </summary>
    Public Sub RTFIntro4(ByRef nR As NewProfileRecord, ByRef Tp As PriType, ByRef Gp As GenType)
               
        PrintLine(1, "<br/><font size ='3'>")
        PrintLine(1, "<b> SECTION 4: How " & Trim(nR.PFirstName) & _
        " can improve " & Gp.Gen(3) & " learning style</b></font> <p><p><br/><br/>")
        
        PrintLine(1, "If " & Trim(nR.PFirstName) & " wants to improve " & Gp.Gen(3) & _
        " weakest style(s), the first task is to " & _
        "decide what aspects " & _
        Gp.Gen(1) & " would like to develop. A useful starting point is to do an analysis of the LSQ items that " & _
        Gp.Gen(1) & " answered as 'False' on that trait. This is because these items indicate things " & _
        Gp.Gen(1) & " does not do, or believe in, and therefore point to what " & Gp.Gen(1) & " " & _
        "needs to " & UKUS("Practise") & ". " & _
        "The list below indicates these items. <p><p>")
        
        PrintLine(1, "</font>")
    End Sub

    ''' <summary>
    ''' Prints optional RT = 2 planning paragraphs, a lead-in, then GetLoIdeasRTF for each style in
    ''' the bottom rank group of TStr, from the higher iTOdr index down to iTOdr(0). '0123', '0012',
    ''' '0112' and '0001' give iTOdr(0) alone; '0122' and '0011' give iTOdr(1) then iTOdr(0); '0111'
    ''' gives iTOdr(2), iTOdr(1), iTOdr(0); '0000' gives all four starting at iTOdr(3). RTFBlocks4
    ''' uses the identical mapping.
    ''' </summary>
    Public Sub RTFImprove4(ByRef nR As NewProfileRecord, ByRef Tp As PriType, ByRef Gp As GenType, ByRef RT As Short)
        
        ' When RT is not 2, both planning paragraphs are left out and the output starts with the
        ' lead-in sentence below.
        If RT = 2 Then
            PrintLine(1, Gp.Gen(4) & " plans to improve " & Gp.Gen(3) & " learning styles must be feasible and " & _
                      "specific rather than 'pie in the sky.' The plans are a commitment to do something " & _
                      "which " & Trim(nR.PFirstName) & " does not normally do. Feasibility and " & _
                      "specificity help to ensure that the plan will be successful. Clearly " & Gp.Gen(1) & " " & _
                      "is more likely to undertake the plan if " & Gp.Gen(1) & " avoids flinging " & Gp.Gen(2) & _
                      "self in at the deep end. If a beginner, " & Gp.Gen(1) & " should start at the " & _
                      "shallow end and graduate to deeper water. Depending on " & Gp.Gen(3) & " " & _
                      "starting point, some of the following suggestions may be too ambitious. If so, " & _
                      Gp.Gen(1) & " might like to break them down into smaller, more feasible steps. <p><p>")

            PrintLine(1, "Since " & Gp.Gen(3) & " development plans need to be " & _
                      "tailor-made to suit " & Gp.Gen(3) & " circumstances, we can only offer a variety of " & _
                      "suggestions in the hope that they act as useful thought- starters. ")

        End If

        PrintLine(1, "Here are a few ideas for the strengthening of " & Gp.Gen(3) & _
                  " weaker styles. <p><p>")

        Select Case Tp.TStr
            Case "0123"
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0122"
                GetLoIdeasRTF(Gp, Tp.iTOdr(1))
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0012"
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0112"
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0111"
                GetLoIdeasRTF(Gp, Tp.iTOdr(2))
                GetLoIdeasRTF(Gp, Tp.iTOdr(1))
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0011"
                GetLoIdeasRTF(Gp, Tp.iTOdr(1))
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0001"
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
            Case "0000"
                GetLoIdeasRTF(Gp, Tp.iTOdr(3))
                GetLoIdeasRTF(Gp, Tp.iTOdr(2))
                GetLoIdeasRTF(Gp, Tp.iTOdr(1))
                GetLoIdeasRTF(Gp, Tp.iTOdr(0))
        End Select
    End Sub

    ''' <summary>
    ''' Reflector 'learn least' list. It tests no score itself; it appears when getHiP2RTF receives
    ''' nTt = 1, which prints PPRBest just before it.
    ''' </summary>
    Public Sub PPRLeast(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP37 As a 'Reflector' raw scores 30 - 69
        'Manual of LSQ


        PrintLine(1, " As a<b>  Reflector</b>  " & Trim(N.PFirstName) & " will learn least from, from " & _
                  "and may react against, activities where:</b> <p> <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is 'forced' onto the limelight (i.e. to act as " & _
                "leader/chair person, to role- play in front of onlookers). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is involved in situations which require " & _
                "action without planning. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is pitched into doing something without warning (i.e. to " & _
                "produce an instant reaction, to produce an off-the-top-of-head idea). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is given insufficient data on which to base a conclusion. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is given cut and dried instructions of how things " & _
                "should be done. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is worried by time pressures or rushed from one " & _
                "activity to another. <p>")
        PrintLine(1, "<t> in the interests of expediency " & G.Gen(1) & " has to make short cuts or do a superficial " & _
                "job. <p><p>")

    End Sub

    ''' <summary>
    ''' Stands in for the Section 3 key questions when the profile is strong on every style: a
    ''' heading and one sentence, with no checklists and no RT-dependent wording.
    ''' </summary>
    Public Sub RTFAllHi3(ByRef nR As NewProfileRecord, ByRef Gp As GenType)
               
        PrintLine(1, "<br/><font size = '3' ><b> SECTION 3: How " & Trim(nR.PFirstName) & " can improve " & Gp.Gen(3) & " learning style</b> </font><p><p><br/><br/>")
        PrintLine(1, "As " & Trim(nR.PFirstName) & " has an excellent and balanced learning style, and will benefit from most types of varied training course. <p><p>")

    End Sub

    ''' <summary>
    ''' Reflector 'learn best' list, reached both from getHiP2RTF with nTt = 1 and from the STp.Hi
    ''' branch of RTFHiPref2, so any change to its text shows up on both paths.
    ''' </summary>
    Public Sub PPRBest(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP37 As a 'Reflector' raw scores 30 - 69
        'Manual of LSQ


        PrintLine(1, "With a preference for the<b>  Reflector</b>  style " & G.Gen(1) & " will learn best " & _
                  "from activities where:</b> <p> <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is allowed or encouraged to watch/think/chew " & _
                "over activities. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is able to stand back from events and listen/observe " & _
                "(i.e. observing a group at work, taking a back seat in a meeting, watching a film or CCTV). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is allowed to think before acting, to assimilate " & _
                "before commenting (i.e. time to prepare, a chance to read in advance a brief giving background " & _
                "data). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can conduct some painstaking research (i.e. " & _
                "investigate, assemble information, probe to get to the bottom of things). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has the opportunity to review what has happened, what " & _
                G.Gen(1) & " has learned. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is asked to produce carefully considered " & UKUS("analyse") & "s and reports. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " helps to exchange views with other people without " & _
                "danger (i.e. by prior agreement within a structured learning experience). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can reach a decision in " & G.Gen(3) & " own time " & _
                "without pressure and tight deadlines. <p><p>")

    End Sub

    ''' <summary>
    ''' Theorist 'learn least' list, printed only through getHiP2RTF with nTt = 2, directly after
    ''' PPTBest; the STp.Hi branch of RTFHiPref2 prints best lists alone and does not reach it.
    ''' </summary>
    Public Sub PPTLeast(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP41 As a 'Theorist' raw scores low
        'Manual of LSQ

        PrintLine(1, "As a<b>  Theorist</b>  " & Trim(N.PFirstName) & " will learn least from, and may react against " & _
                  "activities where: <p><p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is pitch-forked into doing something without a context " & _
                  "or apparent purpose. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has to participate in situations " & UKUS("emphasising") & " emotions " & _
                  "and feelings. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is involved in unstructured activities " & _
                  "where ambiguity and uncertainty are high (i.e. with open-ended problems, on sensitivity " & _
                  "training). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is asked to act or decide without a basis in policy, " & _
                  "principle or concept. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is faced with a hotchpotch of alternative/contradictory " & _
                  "techniques/ methods without exploring any in depth (i.e. as on a 'once over lightly' " & _
                  "courses). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has doubt that the subject matter is methodically " & _
                  "sounds (i.e. where questionnaires haven't been validated, where there aren't any statistics " & _
                  "to support an argument). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " finds the subject matter platitudinous, shallow or " & _
                  "gimmicky. <p>")
        PrintLine(1, "<t> " & G.Gen(0) & " feels " & G.Gen(2) & "self out of tune with other " & _
                  "participants (i.e. when with lots of Activists or people of lower intellectual " & UKUS("calibre") & "). <p><p>")

    End Sub

    ''' <summary>
    ''' Theorist 'learn best' list, reached from getHiP2RTF with nTt = 2 and from the STp.Hi branch
    ''' of RTFHiPref2. Its bullets vary between respondents only through Gen(1) and whatever UKUS
    ''' returns.
    ''' </summary>
    Public Sub PPTBest(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP40 As a 'Theorist' raw scores low
        'Manual of LSQ

        PrintLine(1, "<t> what is being offered is part of a system, model, concept, theory. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has time to methodically explore the " & _
                  "associations and interrelationships between ideas, events and situations. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has the chance to question and probe the " & _
                  "basic methodology, assumption or logic behind something (i.e. by taking part in a question " & _
                  "and answer session, by checking a paper for inconsistencies). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is intellectually stretched (i.e. by " & UKUS("analysing") & " a complex " & _
                  "situation, being tested in a tutorial session, or by teaching high " & UKUS("calibre") & " people who ask " & _
                  "searching questions). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is in structured situations with a clear purpose. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can listen to or read about ideas and concepts " & _
                  "that " & UKUS("emphasise") & " rationality or logic and are well argued/elegant/watertight. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can " & UKUS("analyse") & " and then " & UKUS("generalise") & " the reasons " & _
                  "for success or failure. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is offered interesting ideas and concepts even though " & _
                  "they are not immediately relevant. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is required to understand and participate in complex " & _
                  "situations. <p><p>")

    End Sub

    Public Sub PPPLeast(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP35 As a 'Pragmatist' raw scores low
        'Manual of LSQ

        PrintLine(1, "As a<b>  Pragmatist</b>  " & G.Gen(1) & " will learn least from, and may react against, activities " & _
                  "where: <p> <p>")
        PrintLine(1, "<t> the learning is not related to an immediate need " & G.Gen(1) & _
                  " " & UKUS("recognise") & "s /" & G.Gen(1) & " cannot see, an " & _
                  "immediate relevance/practical benefit. <p>")
        PrintLine(1, "<t> " & UKUS("organisers") & " of the learning, or the event itself, seem distant " & _
                  "from reality i.e. 'ivory towered', " & _
                  "all theory and general principles, pure 'chalk and talk'. <p>")
        PrintLine(1, "<t> there is no practice or clear guidelines on how to do it. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " feels that people are going round in circles " & _
                  "and not getting anywhere fast enough. <p>")
        PrintLine(1, "<t> there are political, managerial or personal obstacles to implementation. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can't see sufficient reward from the learning activity " & _
                  "(i.e. more sales, shorter meetings, higher bonus, promotions). <p><p>")
    End Sub

    ''' <summary>
    ''' Activist 'learn best' list, reached from getHiP2RTF with nTt = 0 and, when STp.Hi is
    ''' nonzero, printed first of the four best lists in RTFHiPref2.
    ''' </summary>
    Public Sub PPABest(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP29 As a 'Activist' raw scores high
        'Manual of LSQ
        
        PrintLine(1, "With a preference for the<b>  Activist</b>  style " & Trim(N.PFirstName) & " will learn best " & _
                  "from activities where: <p><p>")
        PrintLine(1, "<t> there are new experiences/problems/opportunities from which to learn. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " can engross " & G.Gen(2) & "self in short 'here and now' " & _
                  "activities such as business games, competitive teamwork tasks, role-playing exercises. <p>")
        PrintLine(1, "<t> there is excitement/drama/crisis and things chop and change with a " & _
                  "range of diverse activities to tackle. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has a lot of the limelight/high visibility (i.e. " & _
                  G.Gen(0) & " can 'chair' meetings, lead discussions, give " & _
                  "presentations). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is allowed to generate ideas without constraints " & _
                  "of policy or structure or feasibility. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is thrown in at the deep end with a difficult " & _
                  "task (i.e. when set a challenge with inadequate resources and adverse conditions). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is involved with other people ( i.e. bouncing ideas " & _
                  "off them, solving problems as part of a team). <p>")
        PrintLine(1, "<t> it is acPropriate to 'have a go'. <p><p>")
    End Sub

    ''' <summary>
    ''' Section 4 replacement for a profile scoring high on all four styles: a heading and a single
    ''' paragraph, with no false-answer items, ideas or blockages alongside it.
    ''' </summary>
    Public Sub RTFAllHi4(ByRef nR As NewProfileRecord, ByRef Gp As GenType)
               
        PrintLine(1, "<br/><font size ='3'><b> SECTION 4: How " & Trim(nR.PFirstName) & " can improve " & Gp.Gen(3) & " learning style</b></font> <p><p><br/><br/>")
        PrintLine(1, "As " & Trim(nR.PFirstName) & " has scored highly on all four learning styles, there is little further required to improve learning styles. " & Trim(nR.PFirstName) & " is a good all round learner. <p><p>")
    End Sub

    ''' <summary>
    ''' Activist 'learn least' list, paired with PPABest under nTt = 0 in getHiP2RTF; like the other
    ''' 'least' writers, it prints a heading line and bullets with no font tags.
    ''' </summary>
    Public Sub PPALeastRTF(ByRef G As GenType, ByRef N As NewProfileRecord)
        ' PP33 As an 'Activist' raw scores low
        'Manual of LSQ
        
        PrintLine(1, "As an<b>  Activist</b>  " & Trim(N.PFirstName) & " will learn least from, and may react against, activities " & _
                  "where: <p> <p>")
        PrintLine(1, "<t> learning involves a passive role (i.e. listening to lectures, " & _
                  "monologues, explanations, statements of how things should be done, reading, watching). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is asked to stand back and not be involved. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is required to assimilate, " & UKUS("analyse") & " and interpret lots " & _
                  "of 'messy' data. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is required to engage in solitary work (i.e. " & _
                  "reading, writing, thinking on " & G.Gen(3) & " own). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is asked to assess beforehand what is to be " & _
                  "learnt, and to appraise afterwards what has been learned. <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is offered statements that are 'theoretical' (i.e. " & _
                  "explanations of cause or background). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is asked to repeat essentially the same activity " & _
                  "over and again (i.e. when " & UKUS("practising") & "). <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " has precise instructions to follow with little " & _
                  "room for " & UKUS("manoeuvre") & ". <p>")
        PrintLine(1, "<t> " & G.Gen(1) & " is asked to do a thorough job (i.e. attend to " & _
                  "detail, tie up loose ends, dot i's cross t's). <p><p>")

    End Sub

    ''' <summary>
    ''' Describes one style, Pref 0 to 3, from that style's percentile nR.NmScore(Pref), split into
    ''' three inclusive bands: 0 to 29 low, 30 to 69 average, 70 to 100 high. A percentile below 0
    ''' or above 100 matches no band and prints nothing, and so does a Pref outside 0 to 3. Only the
    ''' Activist case uses PAdj, always at index 0, in its text.
    ''' </summary>
    Public Sub GetPrefRTF(ByRef nR As NewProfileRecord, ByRef Gp As GenType, ByRef Pref As Short)
               
        ' Each local holds a copy of one NmScore entry, read inside the case that needs it; hr is
        ' also read in the Activist case to look at the Reflector percentile.
        Dim ha As Short, ua As Short
        Dim hr As Short, ur As Short
        Dim hp As Short

        Select Case Pref
            Case 0
                ha = nR.NmScore(0)
                ' The bounds are inclusive and the score is a Short, so the bands meet with no
                ' gap: 29 is low, 30 and 69 are average, 70 is high.
                If ha >= 0 And ha <= 29 Then
                    'ACTIVIST LOW (2)
                    PrintLine(1, "As a " & PAdj(0) & " Activist, " & Trim(nR.PFirstName) & " will tend to prefer the safety and security " & _
                    "of what is known and thus tends to be relatively uninvolved in new experiences. ")
                    PrintLine(1, Gp.Gen(0) & " is probably a little retrospective and tends to enjoy " & _
                    "the here and now rather than the future. As such, people will say " & _
                    Gp.Gen(1) & " is " & UKUS("sceptical") & " about anything new. " & _
                    Gp.Gen(4) & " philosophy is: 'I prefer and trust what I know. ' " & _
                    Gp.Gen(0) & " considers the consequences very carefully before doing anything new because, more than most, " & _
                    Gp.Gen(1) & " will tend to prefer the repetitive. As soon as the excitement from one activity has died down, " & _
                    Gp.Gen(1) & " prefers to breathe a sigh of relief before embarking on the next. Thus whilst " & _
                    Gp.Gen(1) & " tends not to enjoy the challenge of new experiences, " & _
                    Gp.Gen(3) & " real strengths lie in implementing and consolidating positions. " & _
                                Gp.Gen(0) & " is an individual who likes to dot the 'i's and cross the 't's and is thus someone who can be relied upon to finish a project. ")
                    PrintLine(1, "As a " & UKUS("generalisation") & ", " & _
                    Gp.Gen(1) & " will tend to prefer a meaningful relationship with just a few friends rather than constantly " & _
                    "involving " & Gp.Gen(2) & "self with others in doing so, " & Gp.Gen(1) & " will often find the " & UKUS("centre") & " of activities are around others. <p><p>")
                ElseIf ha >= 30 And ha <= 69 Then
                    'ACTIVIST AVERAGE (3)
                    PrintLine(1, "As a " & PAdj(0) & "<b>  Activist</b> , " & Trim(nR.PFirstName) & " will be somewhat involved in doing " & _
                    "new things. As such, " & Gp.Gen(1) & " tends to enjoy the here and now and is " & _
                    "relatively happy to be dominated by immediate experiences. " & Gp.Gen(0) & " tends to be average in terms of " & _
                    "open-mindedness, and this tends to make " & Gp.Gen(2) & " fairly keen about anything new. " & Gp.Gen(4) & _
                    " philosophy is: 'I'll try new things occasionally.' " & _
                    Gp.Gen(0) & " tends not to be highly impulsive and thus will consider the consequences before acting. " & _
                    Gp.Gen(4) & " days are relatively filled with activity and " & _
                    Gp.Gen(1) & " has some capacity to tackle problems by brainstorming. As soon as the excitement from one activity has died down, " & _
                    Gp.Gen(1) & " tends to breathe a sigh of relief before embarking on a new activity. " & _
                    Gp.Gen(0) & " tends to enjoy the challenge of new experiences but has the capacity to implement solutions and consolidate positions. ")
                    PrintLine(1, Gp.Gen(0) & " is likely to be average in terms of sociability and involving " & _
                    Gp.Gen(2) & "self with others. In doing so, " & Gp.Gen(1) & " enjoys being relatively near to the " & UKUS("centre") & " of all activities. <p><p>")
                ElseIf ha >= 70 And ha <= 100 Then
                    ' Only the high Activist branch consults another style. If NmScore(1) is also
                    ' 70 to 100, the reconciliation paragraph is printed before the Activist
                    ' description; otherwise a lone <p> takes its place. Example: NmScore(0) = 85
                    ' with NmScore(1) = 72 prints the paragraph, while NmScore(1) = 69 prints just
                    ' <p>.
                    hr = nR.NmScore(1)

                    If hr >= 70 And hr <= 100 Then
                        ur = -1
                        PrintLine(1, "When both a high Activist and Reflector, there is an apparent conflict in " & _
                        "the two styles. This can be reconciled by remembering that these two styles are separate parts of the learning cycle. " & _
                        "Therefore " & Trim(nR.PFirstName) & " is good at adapting to these two different situations. <p><p>")
                    Else
                        PrintLine(1, "<p> ")
                    End If


                    'ACTIVIST HIGH (3)
                    PrintLine(1, " As a " & PAdj(0) & " Activist, " & Trim(nR.PFirstName) & " will be exceptionally involved " & _
                    "fully and without bias in new experiences. ")
                    ' Continues the high Activist paragraph begun on the line above; the text runs
                    ' across both PrintLine calls up to the closing <p><p>.
                    PrintLine(1, Gp.Gen(0) & " enjoys the here and now and is happy to be " & _
                    "dominated by immediate experiences. " & Gp.Gen(0) & " is open-minded and not " & UKUS("sceptical") & _
                    " - this tends to make " & Gp.Gen(2) & " enthusiastic about anything new. " & _
                    Gp.Gen(4) & " philosophy is: 'I'll try anything once.' " & _
                    Gp.Gen(0) & " tends to act first and consider the consequences afterwards. " & _
                    Gp.Gen(4) & " days are filled with activity. " & Gp.Gen(0) & " tackles " & _
                    "problems by brainstorming. As soon as the excitement from one activity has died down, " & Trim(nR.PFirstName) & " is busy looking for the next. " & _
                    Gp.Gen(0) & " tends to thrive on the challenge of new experiences but is bored with implementation and longer term consolidation. " & _
                    Gp.Gen(0) & " is a gregarious person constantly involving " & Gp.Gen(2) & _
                    "self " & _
                    "with others but, in doing so, " & Gp.Gen(1) & " seeks to " & UKUS("centre") & " all activities around " & Gp.Gen(2) & "self. <p><p>")
                End If

            ' Reflector case on NmScore(1), with the same inclusive limits. The average and high
            ' texts span several PrintLine calls, so they occupy several lines of the file but
            ' form one paragraph until the closing <p><p>.
            Case 1
                hr = nR.NmScore(1)

                ' The low Reflector text is a single PrintLine ending in <p><p>, whereas the
                ' average band uses three calls and the high band two.
                If hr >= 0 And hr <= 29 Then
                    'REFLECTOR LOW (2)

                    PrintLine(1, Trim(nR.PFirstName) & " tends not to ponder experiences and observe them from different " & _
                    "perspectives. " & Gp.Gen(0) & " will be comfortable making decisions based on limited amounts " & _
                    "of data and thus will have a tendency not to have thought about things thoroughly before reaching a conclusion. " & _
                    "Thus " & Gp.Gen(1) & " tends to rely on personal experiences but on the other hand will tend not to delay in reaching a conclusion. " & _
                    "Thorough collection and analysis of data about experiences and events is something that " & _
                    Gp.Gen(1) & " will find tedious and unnecessary. " & Gp.Gen(4) & " philosophy will be " & _
                    "bold since " & Gp.Gen(1) & " is not a thoughtful person and thus will tend not to consider " & _
                    "all possible angles and implications before making a move. " & Gp.Gen(0) & " prefers to " & _
                    "take a fairly forward seat in meetings and discussions and as such " & Gp.Gen(1) & " may well " & _
                    "make points in discussion without sufficient forethought. <p><p>")

                ElseIf hr >= 30 And hr <= 69 Then
                    'REFLECTOR AV (3)

                    PrintLine(1, Trim(nR.PFirstName) & " has a average preference for standing back to ponder " & _
                    "experiences and observing them from many different perspectives. Whilst not obsessed with " & _
                    "the point, " & Gp.Gen(1) & " will tend to collect information, although it may well not " & _
                    "be first hand, and will have some tendency to think about things before making a conclusion. " & _
                    "Thus whilst collection and analysis of data about experiences and events is useful in formulating " & _
                    "accurate impressions about matters, the compulsive need for detail is not so great as to postpone " & _
                    "reaching definitive conclusions. " & Gp.Gen(4) & " philosophy is to be only relatively cautious and " & _
                    "relatively thoughtful - " & Gp.Gen(1) & " will not consider all possible angles and implications before making a move. ")

                    PrintLine(1, Trim(nR.PFirstName) & " is probably comfortable either in the driving seat or the back " & _
                    "seat in meetings and discussions - thus whilst " & Gp.Gen(1) & " has some enjoyment " & _
                    "observing other people in action, listening to others and getting the drift of the discussion before " & _
                    "making a point, " & Gp.Gen(1) & " is also reasonably happy doing and taking a " & _
                    "practical lead. ")


                    PrintLine(1, "When " & Gp.Gen(1) & " acts it will tend to be primarily based on " & Gp.Gen(3) & " own " & _
                    "observations and the whole picture will be rarely seen. <p><p>")

                ElseIf hr >= 70 And hr <= 100 Then
                    'REFLECTOR HI (3)

                    PrintLine(1, Trim(nR.PFirstName) & " is fully able to stand back to ponder experiences and observe them " & _
                    "from many different perspectives. " & Gp.Gen(0) & " collects data, both first hand and " & _
                    "from others, and prefers to think about matters thoroughly before making a conclusion. Indeed the " & _
                    "thorough collection and analysis of data about experiences and events is what counts so " & _
                    Gp.Gen(1) & " tends to postpone reaching definitive conclusions for as long " & _
                    "as possible. " & Gp.Gen(4) & " philosophy is to be cautious. As a thoughtful person " & _
                    "who likes to consider all possible angles and implications before making a move, " & Gp.Gen(1) & " " & _
                    "prefers to take a back seat in meetings and discussions. Whilst in the background, " & Trim(nR.PFirstName) & " will enjoy " & _
                    "observing other people in action - " & Gp.Gen(1) & " listens to others and gets the " & _
                    "drift of the discussion before making a point. " & Gp.Gen(0) & " " & _
                    "tends to adopt a low profile and have a slightly distant, tolerant unruffled air about " & Gp.Gen(2) & "self. ")


                    PrintLine(1, "When " & Gp.Gen(1) & " acts it is part of a wide picture which includes " & _
                    "the past as well as the present and others' observations as well as " & Gp.Gen(3) & _
                    " own. <p><p>")
                End If

            ' Theorist case on NmScore(2); the bands use the same numeric limits as the other
            ' styles, whatever the inline labels call them.
            Case 2
                hp = nR.NmScore(2)

                ' The low Theorist text spans two PrintLine calls; the quoted philosophy opens the
                ' second line but continues the same paragraph.
                If hp >= 0 And hp <= 29 Then
                    'THEORIST LO (2)
                    PrintLine(1, Trim(nR.PFirstName) & " has little need to adapt and integrate observations into " & _
                    "complex but logically sound theories. In fact, " & Gp.Gen(1) & " looks at results and if interested " & _
                    "in a problem is more likely to think in an intuitive or haphazard manner - " & Gp.Gen(1) & " " & _
                    "finds it difficult or pointless to assimilate disparate facts into coherent theories. As such, " & _
                    Gp.Gen(1) & " tends not to be a perfectionist and thus may well be regarded as a bit sloppy by " & _
                    "those who are more careful since " & Gp.Gen(1) & " is not terribly keen on basic assumptions, " & _
                    "principles, theories, models " & _
                    "and systems thinking. Indeed " & Trim(nR.PFirstName) & "'s philosophy places little value " & _
                    "on rationality and logic. ")
                    PrintLine(1, "'I don't mind if it's illogical.' " & Gp.Gen(0) & " " & _
                    "tends to " & _
                    "have little interest in a detached, analytical and rational approach - " & _
                    "people will say that " & Gp.Gen(1) & " is subjective or ambiguous. " & _
                    "Thus " & Gp.Gen(3) & " approach to problems is not always logical and sound but " & Gp.Gen(3) & " " & _
                    "'mental set' will allow a greater flexibility of approach than those who have a higher theorist " & _
                    "potential. Because " & Gp.Gen(1) & " does not prefer to " & UKUS("maximise") & " certainty, " & _
                    Gp.Gen(1) & " is likely to be comfortable with subjective judgements, lateral thinking " & _
                    "and anything flippant. <p><p>")
                ElseIf hp >= 30 And hp <= 69 Then
                    'THEORIST AVER LO (3) 

                    PrintLine(1, Trim(nR.PFirstName) & " is average at adapting and integrating observations into " & _
                    "reasonably sound theories. " & Gp.Gen(0) & " thinks problems through in somewhat of a vertical, " & _
                    "step-by-step logical way but nevertheless there may well be gaps in the logic. " & _
                    Gp.Gen(0) & " has some ability at assimilating disparate facts into coherent theories and " & _
                    "will be exacting whilst not a perfectionist. " & Gp.Gen(0) & " will be fairly easy going and " & _
                    "will have the habit of moving on to the next task in hand even though matters may not all be " & _
                    "tidy and fit into a completely rational  scheme. " & Gp.Gen(0) & " has a average wish to " & UKUS("analyse") & _
                    " and " & UKUS("synthesise") & " and will be only relatively keen on basic assumptions, principles, " & _
                    "theories, " & "models and systems thinking. In the context of being a theorist, " & Gp.Gen(3) & _
                    " philosophy has only partial emphasis on rational and logical trains of thought: 'If there's some " & _
                    "logic in it, it's good'. ")
                    PrintLine(1, "Questions " & Gp.Gen(1) & " frequently asks are: 'Does it make reasonable sense?', 'Tell me " & _
                    "in fairly broad terms how this fits with that?', 'What's the general idea?' ")

                    PrintLine(1, Gp.Gen(0) & " tends to be subjective or ambiguous rather " & _
                    "than detached, analytical and dedicated to rational objectivity. As such " & Gp.Gen(3) & _
                    " approach to problems is only relatively logical and thus has the capability of " & _
                    "accepting ideas that are contrary to accepted opinion. " & Gp.Gen(0) & _
                    " will not " & UKUS("maximise") & " certainty and is therefore comfortable with subjective judgements, " & _
                    "lateral thinking and anything flippant. <p><p>")

                ElseIf hp >= 70 And hp <= 100 Then
                    'THEORIST AVER HI (3)

                    PrintLine(1, Trim(nR.PFirstName) & " adapts and integrates observations into complex but logically sound " & _
                    "theories. " & Gp.Gen(0) & " thinks problems through in a vertical, step-by-step " & _
                    "logical way. " & Gp.Gen(0) & " assimilates disparate facts into coherent theories " & _
                    "of great potential. " & Gp.Gen(0) & " tends to be a perfectionist who won't rest easy " & _
                    "until things are tidy and fit into a rational scheme. " & Gp.Gen(0) & " likes to " & UKUS("analyse") & _
                    " and " & UKUS("synthesise") & ". " & Gp.Gen(0) & " is keen on basic assumptions, principles, theories, " & _
                    "models and systems thinking. As such, " & Gp.Gen(3) & " philosophy prizes rational and logic. 'If " & _
                    "it's logical, it's good'. Questions " & Trim(nR.PFirstName) & " " & _
                    "frequently asks are: " & "'Does it make sense?', 'How does this fit with that?', " & _
                    "'What are the basic assumptions?' " & Gp.Gen(0) & " tends to be detached, analytical and " & _
                    "dedicated to rational objectivity rather than anything subjective or ambiguous. People will " & _
                    "say " & Gp.Gen(3) & " approach to problems is consistently logical. ")

                    PrintLine(1, "This is " & Gp.Gen(3) & " 'mental set' and " & Gp.Gen(1) & " rigidly rejects " & _
                    "anything that doesn't fit with it. ")
                    PrintLine(1, Gp.Gen(0) & " prefers to " & UKUS("maximise") & " certainty and feels uncomfortable with " & _
                    "subjective judgements, lateral thinking and anything flippant. <p><p>")
                End If

            Case 3
                ua = nR.NmScore(3)

                If ua >= 0 And ua <= 29 Then
                    'PRAGMATIST LO (2)

                    PrintLine(1, Trim(nR.PFirstName) & " is not particularly keen on trying out ideas, " & _
                    "theories and techniques to see if they work in practice. " & Gp.Gen(0) & _
                    " prefers to stick with the systems already in place than searches for new ideas. " & _
                    "As such " & Gp.Gen(1) & " will rarely be keen to experiment with new " & _
                    "applications and will be the sort of person who returns from management courses unwilling " & _
                    "to put new ideas into practice. " & Trim(nR.PFirstName) & " prefers not to deal with new " & _
                    "ideas and tends to be fairly negative about their advantages. However " & Trim(nR.PFirstName) & _
                    " tends to be reasonably patient with ruminating and open-ended discussions. In short, " & _
                    Gp.Gen(3) & " philosophy is 'The best way is what we have now'. <p><p>")

                ElseIf ua >= 30 And ua <= 69 Then
                    'PRAGMATIST AVG (3) 

                    PrintLine(1, Trim(nR.PFirstName) & " is average in terms of implementing ideas, theories and " & _
                    "techniques to see if they work in practice. When " & Gp.Gen(1) & " encounters new " & _
                    "ideas, " & Gp.Gen(1) & " will be prepared to take a suitable opportunity to " & _
                    "experiment with applications. " & Gp.Gen(0) & " is the sort of person who " & _
                    "returns from management courses with a few new ideas that " & Gp.Gen(1) & " will " & _
                    "want to try out in practice. " & Gp.Gen(0) & " prefers to get on with things and will " & _
                    "act reasonably quickly and confidently to ideas that attract " & Gp.Gen(2) & _
                    ". " & Trim(nR.PFirstName) & " tends to be a little " & _
                    "impatient with ruminating and open-ended discussions. As something of practical, " & _
                    "down to earth person, " & Gp.Gen(1) & " is comfortable when making practical decisions " & _
                    "and solving problems. Indeed " & Gp.Gen(1) & " responds to problems and opportunities " & _
                    "in a positive manner and " & Gp.Gen(3) & " philosophy is, 'We ought to find out " & _
                    "if there is a better way. ' <p><p>")

                ElseIf ua >= 70 And ua <= 100 Then
                    'PRAGMATIST HI (3)

                    PrintLine(1, Trim(nR.PFirstName) & " is keen on trying out ideas, theories and technique " & _
                    "to see if they work in practice. " & Gp.Gen(0) & " positively searches out new ideas " & _
                    "and takes the first opportunity to experiment with applications. " & _
                    "For example, " & Gp.Gen(1) & " is the sort of person who returns from management " & _
                    "courses brimming with new ideas that " & Gp.Gen(1) & " wants to try out in " & _
                    "practice. As such, " & Gp.Gen(1) & " likes to get on with things and act quickly and " & _
                    "confidently on ideas that attract " & Gp.Gen(2) & ". " & _
                    Trim(nR.PFirstName) & " tends to be impatient with ruminating and open-ended discussions. " & _
                    Gp.Gen(0) & " is essentially a practical, down to earth person who likes making practical " & _
                    "decisions and solving problems. " & _
                    Gp.Gen(0) & " responds to problems and opportunities 'as a challenge'. " & _
                    Gp.Gen(4) & " philosophy is 'There is always a better way' and, " & _
                    "'If it works, it's good'. <p><p>")
                End If
        End Select

    End Sub

    Public Sub GetLoIdeasRTF(ByRef G As GenType, ByRef nTt As Short)
        Dim ua As Short
        Select Case nTt
            Case 0
                'ACTIVIST LOW (2)
                PrintLine(1, "<t> Do something new at least once each week. " & G.Gen(0) & " could visit a " & _
                          "neglected part of " & G.Gen(3) & " " & UKUS("organisation") & " , go jogging at lunch time, " & _
                          "wear something outrageous to work one day, read an unfamiliar " & _
                          "newspaper of " & "opposing viewpoint to " & G.Gen(3) & _
                          " own, change the layout of furniture in " & G.Gen(3) & " office, etc. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & "  initiating conversations (especially 'small talk') with " & _
                          "strangers. " & G.Gen(0) & " could select people at random from " & G.Gen(3) & _
                          " " & "internal telephone directory and go and talk to them. At large gatherings, " & _
                          "conferences or parties, " & G.Gen(1) & " could initiate and sustain conversations " & _
                          "with everyone present and in " & G.Gen(3) & " spare time go door to door canvassing " & _
                          "for a cause of " & G.Gen(3) & " choice. <p>")

                PrintLine(1, "<t> Deliberately fragment " & G.Gen(3) & " day by chopping and changing activities " & _
                          "each half hour. " & G.Gen(0) & " could make the switch as diverse as possible. For " & _
                          "example, if " & G.Gen(1) & " has half an hour of cerebral activity then " & _
                          G.Gen(1) & " should do something utterly routine and mechanical. If " & _
                          G.Gen(1) & "" & " has been sitting down, then " & G.Gen(1) & " should stand up. Or " & _
                          "if " & G.Gen(1) & " has been talking, keep quiet. <p>")

                PrintLine(1, "<t> Force " & G.Gen(2) & "self into the limelight. " & G.Gen(0) & " could volunteer whenever " & _
                          "possible to chair meetings or give presentations. When " & G.Gen(1) & " attends a meeting, " & _
                          G.Gen(1) & " could set " & G.Gen(2) & _
                          "self the " & _
                          "challenge of making a substantial contribution within 10 minutes of the start " & _
                          "of the meeting. Get on a soapbox and make a speech at Speaker's Corner. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & " thinking aloud and on " & G.Gen(3) & " feet. " & _
                          G.Gen(0) & " could bounce ideas off a colleague (see if between them, they " & _
                          "can generate 50 ideas in 10 minutes) or get some colleagues/friends to join in " & _
                          "a game where they give each other topics and then give an impromptu speech lasting " & _
                          "at least 5 minutes. <p><p>")


            Case 1
                'REFLECTOR LO (2)

                PrintLine(1, "<t> " & UKUS("Practise") & " observing, especially at meetings in which there are " & _
                          "agenda items not directly involving " & G.Gen(2) & ". " & G.Gen(0) & " could study " & _
                          "people's " & UKUS("behaviour") & ", keep records about who does the most talking, who interrupts whom, what " & _
                          "triggers disagreements, how often the chair person " & UKUS("summarises") & " and so on. Also " & G.Gen(1) & " could study non-verbal " & UKUS("behaviour") & _
                          "  - when do people lean forward and lean back? " & _
                          G.Gen(0) & " could count how many times people " & UKUS("emphasise") & " " & _
                          "a point with a gesture, determine when people fold their arms look at their watches, " & _
                          "chew their pencils and so on? <p>")

                PrintLine(1, "<t> Keep a diary and each evening write an account of what happened during the day. " & _
                          G.Gen(0) & " could reflect on the day's events, see if " & G.Gen(1) & _
                          " can reach any conclusions and then record the conclusions in " & G.Gen(3) & _
                          " diary. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & " reviewing a meeting or event of some kind. " & G.Gen(0) & " could " & _
                          "go back over the sequence of events identifying what went well and what could have " & _
                          "gone better - perhaps even tape recording some conversations and playing back the " & _
                          "tape at least twice, reviewing what happened in great detail. Afterwards " & G.Gen(1) & _
                          " could list lessons learned from the activity. <p>")

                PrintLine(1, "<t> Research something that requires the painstaking gathering of data from different " & _
                          "sources. " & G.Gen(0) & " could go to " & G.Gen(3) & " local library " & _
                          "and spend a few hours in the reference section. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & " producing highly polished pieces of writing such as an essay " & _
                          "on various topics (something " & G.Gen(1) & " has researched?), a report " & _
                          "or paper about something. Alternatively " & G.Gen(1) & " could draft watertight policy statements, " & _
                          "agreements or procedures. When " & G.Gen(1) & " has written something, " & G.Gen(1) & _
                          " should put it aside for a week and then do a substantial rewrite. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & " drawing up lists for and against a particular course of action. " & _
                          "For example, take a contentious issue and produce balanced arguments from both " & _
                          "points of view. Whenever " & G.Gen(1) & " is with people who want to rush into " & _
                          "action, " & G.Gen(1) & " should caution them to consider alternatives and " & _
                          "anticipate consequences. <p><p>")


            Case 2
                'THEORIST LO (2)
                PrintLine(1, "<t> Read something 'heavy' and thought provoking for at least 30 minutes each day such as " & _
                          "philosophy, especially linguistic analysis, logic or the theory of relativity. If " & _
                          "it all seems a tall order, " & G.Gen(1) & " could try tackling a text on management or " & _
                          "read Thouless on 'Straight and Crooked Thinking'. Whatever is read, afterwards " & _
                          G.Gen(1) & " should write a summary in " & G.Gen(3) & " own words. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & " spotting inconsistencies/weaknesses in other people's " & _
                          "arguments. " & G.Gen(0) & " could go through reports highlighting inconsistencies, " & _
                          UKUS("analyse") & " " & UKUS("organisation") & " charts, take two newspapers and do a comparative analysis of " & _
                          "their points of view. <p>")

                PrintLine(1, "<t> Take a complex situation and pinpoint why it developed the way it did, what " & _
                          "could have been done differently and at what stage. The situations could be " & _
                          "historical or something drawn from current affairs, or something " & G.Gen(1) & " " & _
                          "has been involved in personally. " & G.Gen(0) & " could, for example, do a detailed " & _
                          "analysis of how " & G.Gen(1) & " spends " & G.Gen(3) & _
                          " time, " & "or of the work flow " & _
                          "in and out of " & G.Gen(3) & " department, or of all the people " & _
                          G.Gen(1) & " " & "interacts with and with what frequency in the course of " & G.Gen(3) & " work. <p>")

                PrintLine(1, "<t> Collect other people's theories, hypotheses and explanations about events; they might " & _
                          "be about environmental issues, theology, the natural sciences, human " & UKUS("behaviour") & " - " & _
                          "anything providing it is a topic with many different, and preferably contradictory, " & _
                          "theories. " & G.Gen(0) & " should try to understand the underlying assumptions " & _
                          "each theory is based upon and see if " & G.Gen(1) & " can group similar theories " & _
                          "together. <p>")


                PrintLine(1, "<t> " & UKUS("Practise") & " structuring situations so they are orderly and more certain to " & _
                          "proceed as predicted. " & G.Gen(0) & " could, for example, plan a conference where " & _
                          "delegates work in different groupings, timetable some events, or structure a meeting " & _
                          "by having a clear purpose as well as an agenda and a planned beginning, middle and " & _
                          "end. " & G.Gen(0) & " could invent procedures to cope with problems such as too many " & _
                          "people speaking at once or failures to reach a consensus. <p>")

                PrintLine(1, "<t> " & UKUS("Practise") & " asking probing questions - the sort of questions that get to the " & _
                          "bottom of " & "things. " & G.Gen(0) & " should refuse to be fobbed off with platitudes or vague " & _
                          "answers and should ask questions to find out precisely why something has occurred: " & _
                          "'Why does " & G.Gen(1) & " think the machine has gone down again?', " & _
                          "'Why is absenteeism increasing?', 'Why do more women than men smoke?', 'Why " & _
                          "is heart disease higher in the U.K. than in Japan?' <p><p>")

            Case 3
                'PRAGMATIST LO (2)
                PrintLine(1, "<t> Collect practical techniques about anything potentially useful to " & G.Gen(2) & _
                          ". They might be analytical techniques such as critical path analysis or cost benefit " & _
                          "analysis; they might be interpersonal techniques such as Transactional Analysis, or " & _
                          "Assertiveness or presentation techniques; they might be time saving techniques, " & _
                          "statistical techniques, ways to improve memory, or methods to cope with stress and " & _
                          "reduce blood pressure! <p>")

                PrintLine(1, "<t> Produce action plans in meetings and discussions of any kind (progress meetings, " & _
                          "problem solving meetings, planning meetings, appraisal discussions, negotiations, " & _
                          "sales calls etc.) and make it a rule never to emerge from a meeting or discussion " & _
                          "without a list of actions either for " & G.Gen(2) & "self and others. The " & _
                          "action plans should be specific and include a deadline (e.g. 'I will produce chapter " & _
                          "4 by 31st May ', 'Bill will produce a 2 page paper listing alternative bonus schemes by 1st September'.)" & _
                          "<p>")

                PrintLine(1, "<t> Make opportunities to experiment with new techniques and then try them in practice. " & _
                          "If the experiment involves other people then tell them openly that " & G.Gen(1) & _
                          " is conducting an experiment and explain the technique which is about to be tested. " & _
                          "(This reduces embarrassment if the technique is a flop!) Choose the right time and " & _
                          "place for the experiments. Avoid situations where a lot is at stake and where the " & _
                          "risk of failure is unacceptably high. Experiment in routine settings with people whose " & _
                          "aid and support can be enlisted. <p>")

                PrintLine(1, "<t> Study other people's techniques and then model " & G.Gen(2) & _
                          "self " & _
                          "on them. " & G.Gen(0) & " could pick up techniques from " & G.Gen(3) & _
                          " boss, " & G.Gen(3) & " boss's " & _
                          "boss, " & G.Gen(3) & " colleagues, " & G.Gen(3) & _
                          " subordinates, visiting salesmen, " & _
                          "interviewers on television, politicians, actors and actresses, " & G.Gen(3) & _
                          " next door " & UKUS("neighbours") & ". If " & G.Gen(1) & " discovers something they do " & _
                          "well - emulate them. <p>")

                PrintLine(1, "<t> Subject " & G.Gen(2) & "self to scrutiny from 'experts' so they watch " & _
                          "" & G.Gen(3) & " technique and coach " & G.Gen(2) & " in how to improve it. " & _
                          "" & G.Gen(0) & " could invite someone who is skilled in running meetings to sit in " & _
                          "and watch " & G.Gen(3) & " chairing, get an accomplished presenter to give " & _
                          "feedback on " & G.Gen(3) & " presentation techniques. The idea is to solicit " & _
                          "help from people who have a proven track record - it's the equivalent of having a " & _
                          "coaching session with a golfing professional. <p>")

                PrintLine(1, "<t> Tackle a 'do-it-yourself' project - it doesn't matter if " & G.Gen(1) & _
                          " isn't good with " & G.Gen(3) & " hands. Pragmatists are practical and, if only " & _
                          "for practice purposes DIY activities help to develop a practical outlook. " & _
                          "" & G.Gen(0) & " could renovate a piece of furniture, build a garden shed or even an " & _
                          "extension to " & G.Gen(3) & " house. At work, " & G.Gen(1) & " could calculate " & _
                          "" & G.Gen(3) & " own statistics once in a while instead of relying on the printout, be " & _
                          "" & G.Gen(3) & " own " & UKUS("organisation") & " and methods man, go and visit the shop floor in search of practical " & _
                          "problems to solve, learn to type or learn a foreign language. <p><p>")

        End Select
    End Sub

    Public Sub getLoBlockRTF(ByRef G As GenType, ByRef nTt As Short)
        Select Case nTt
            Case 0
                'ACTIVIST < Act value
                PrintLine(1, "<t> fear of failure and of making mistakes. <p>")
                PrintLine(1, "<t> fear of ridicule. <p>")
                PrintLine(1, "<t> anxiety about trying new or unfamiliar things. <p>")
                PrintLine(1, "<t> strong wish to have things well though out in advance. <p>")
                PrintLine(1, "<t> self-doubt - lacking self confidence. <p> ")
                PrintLine(1, "<t> taking life very seriously/very earnestly. <p><p>")

            Case 1
                PrintLine(1, "<t> being short of time to plan or think. <p>")
                PrintLine(1, "<t> preferring to move quickly from one activity to another. <p>")
                PrintLine(1, "<t> being impatient for action. <p>")
                PrintLine(1, "<t> a reluctance to listen carefully and analytically. <p>")
                PrintLine(1, "<t> a reluctance to write things down. <p><p>")

            Case 2
                PrintLine(1, "<t> taking things at face value. <p>")
                PrintLine(1, "<t> a preference for intuition and subjectivity. <p>")
                PrintLine(1, "<t> a dislike of a structured approach to life. <p>")
                PrintLine(1, "<t> giving high priority to fun loving/spontaneity. <p><p>")

            Case 3
                PrintLine(1, "<t> a preference for perfect (rather than practical) solutions to problems. <p>")
                PrintLine(1, "<t> seeing even useful techniques as oversimplifications or gimmicky. <p>")
                PrintLine(1, "<t> enjoying interesting diversions (and being side- tracked). <p>")
                PrintLine(1, "<t> leaving things open-ended rather than committing to specific action. <p>")
                PrintLine(1, "<t> believing that someone else's ideas will not work in " & G.Gen(3) & _
                          " situation. <p><p>")

        End Select
    End Sub


    ''' <summary>
    ''' Prints Section 1's ranked headings, each followed by the GetPrefRTF description of the
    ''' styles it names. TStr sets the grouping: the k-th character stands for iTOdr(3 - k), and
    ''' equal characters share one heading. Example: '0112' prints 'most preferred' for iTOdr(3),
    ''' 'next most preferred' for iTOdr(2) and iTOdr(1) together, then 'least preferred' for
    ''' iTOdr(0). Any TStr outside the eight cases prints nothing.
    ''' </summary>
    Public Sub RTFPreferences(ByRef NP As NewProfileRecord, ByRef Tp As PriType, ByRef Gp As GenType)
        Dim tS$
        Dim pS$(4), fS$(4)
        Dim ua As Short

        ' After this loop, pS(k) holds the PTb entry for the style at rank position k, so pS(3)
        ' names the most preferred style and pS(0) the least.
        For ua = 0 To 4
            pS(ua) = PTb(Tp.iTOdr(ua))
        Next ua

        Select Case Tp.TStr
            Case "0123"

                ' Each heading is printed before the matching GetPrefRTF call so the description
                ' sits directly beneath the style it names; moving a call away from its heading
                ' separates them in the report.
                fS(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & pS(3)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))

                fS(1) = Trim(NP.PFirstName) & "'s second most preferred Learning Style is " & pS(2)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))

                ' The ordinal 'third' appears only in this all-distinct case; tied patterns use
                ' 'next most preferred' or plural headings instead.
                fS(2) = Trim(NP.PFirstName) & "'s third most preferred Learning Style is " & pS(1)
                PrintLine(1, fS(2) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))

                fS(3) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & pS(0)
                PrintLine(1, fS(3) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                tS = fS(0) & ", " & fS(1) & ", " & fS(2) & " and " & fS(3)

            Case "0122"

                fS(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & pS(3)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))

                fS(1) = Trim(NP.PFirstName) & "'s second most preferred Learning Style is " & pS(2)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))

                ' For '0122', the two lowest-ranked styles share one 'least preferred' heading,
                ' and their descriptions follow in rank order, iTOdr(1) before iTOdr(0).
                fS(2) = Trim(NP.PFirstName) & "'s least preferred learning styles are " & _
                        pS(1) & " and " & pS(0)
                PrintLine(1, fS(2) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                fS(3) = ""

                tS = fS(0) & ", " & fS(1) & ", and " & fS(2) & " and " & fS(3)

            ' '0012' ties the top two: one heading names pS(3) and pS(2), and both descriptions
            ' follow before the single headings for the remaining two.
            Case "0012"
                fS(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & _
                        pS(3) & " and " & pS(2)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))

                fS(1) = Trim(NP.PFirstName) & "'s next most preferred Learning Style is " & pS(1)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))

                fS(2) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & pS(0)
                PrintLine(1, fS(2) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                fS(3) = ""

                tS = fS(0) & ", " & fS(1) & " and " & fS(2)

            ' '0112' keeps the ends single and groups the middle pair, iTOdr(2) and iTOdr(1),
            ' under one 'next most preferred' heading.
            Case "0112"

                fS(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & pS(3)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))

                fS(1) = Trim(NP.PFirstName) & "'s next most preferred learning styles are " & _
                        pS(2) & " and " & pS(1)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))

                fS(2) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & pS(0)
                PrintLine(1, fS(2) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                fS(3) = ""

                tS = fS(0) & ", " & fS(1) & ", and " & fS(2)

            ' '0111' leaves iTOdr(3) alone at the top and groups the other three under one
            ' heading, so this case prints no 'least preferred' heading.
            Case "0111"
                fS(0) = Trim(NP.PFirstName) & "'s most preferred Learning Style is " & pS(3)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))

                fS(1) = Trim(NP.PFirstName) & "'s next most preferred learning styles are " & _
                        pS(2) & " and " & pS(1) & " and " & pS(0)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))


                fS(2) = ""

                fS(3) = ""

                tS = fS(0) & ", " & fS(1)

            ' '0011' splits into two tied pairs, each with one heading naming both styles.
            Case "0011"

                fS(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & _
                        pS(3) & " and " & pS(2)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))


                fS(1) = Trim(NP.PFirstName) & "'s least preferred learning styles are " & _
                        pS(1) & " and " & pS(0)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                fS(2) = ""

                fS(3) = ""

                tS = fS(0) & ", " & fS(1)

            ' '0001' groups the top three under one heading; only iTOdr(0) gets a 'least
            ' preferred' heading.
            Case "0001"

                fS(0) = Trim(NP.PFirstName) & "'s most preferred learning styles are " & _
                        pS(3) & ", " & pS(2) & " and " & pS(1)
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))

                fS(1) = Trim(NP.PFirstName) & "'s least preferred Learning Style is " & pS(0)
                PrintLine(1, fS(1) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                fS(2) = ""

                fS(3) = ""
                tS = fS(0) & ", " & fS(1)

            ' '0000' names all four styles in a single sentence, then prints all four descriptions
            ' from iTOdr(3) down to iTOdr(0).
            Case "0000"
                fS(0) = Trim(NP.PFirstName) & "'s has equal preference for all " & _
                        pS(3) & ", " & pS(2) & ", " & pS(1) & _
                        " and " & pS(0) & " learning styles"
                PrintLine(1, fS(0) & " <p><p>")
                GetPrefRTF(NP, Gp, Tp.iTOdr(3))
                GetPrefRTF(NP, Gp, Tp.iTOdr(2))
                GetPrefRTF(NP, Gp, Tp.iTOdr(1))
                GetPrefRTF(NP, Gp, Tp.iTOdr(0))

                fS(1) = ""

                fS(2) = ""

                fS(3) = ""

                tS = fS(0) & " <p><p>"


        End Select


    End Sub

    ''' <summary>
    ''' Prints blockage bullets for the bottom rank group of TStr, with the same case-to-index
    ''' mapping as RTFImprove4: iTOdr(0) alone for '0123', '0012', '0112' and '0001'; iTOdr(1) then
    ''' iTOdr(0) for '0122' and '0011'; iTOdr(2) down to iTOdr(0) for '0111'; all four from iTOdr(3)
    ''' for '0000'. An unmatched TStr prints nothing.
    ''' </summary>
    Public Sub RTFBlocks4(ByRef NP As NewProfileRecord, ByRef Tp As PriType, ByRef Gp As GenType)
        
        Select Case Tp.TStr

            ' Example: '0123' with iTOdr(0) = 2 prints only the Theorist blockages.
            Case "0123"
                getLoBlockRTF(Gp, Tp.iTOdr(0))
            Case "0122"
                getLoBlockRTF(Gp, Tp.iTOdr(1))

                getLoBlockRTF(Gp, Tp.iTOdr(0))

            Case "0012"
                getLoBlockRTF(Gp, Tp.iTOdr(0))
            Case "0112"
                getLoBlockRTF(Gp, Tp.iTOdr(0))
            Case "0111"
                getLoBlockRTF(Gp, Tp.iTOdr(2))

                getLoBlockRTF(Gp, Tp.iTOdr(1))

                getLoBlockRTF(Gp, Tp.iTOdr(0))

            Case "0011"
                getLoBlockRTF(Gp, Tp.iTOdr(1))

                getLoBlockRTF(Gp, Tp.iTOdr(0))

            Case "0001"
                getLoBlockRTF(Gp, Tp.iTOdr(0))

            Case "0000"
                getLoBlockRTF(Gp, Tp.iTOdr(3))
                getLoBlockRTF(Gp, Tp.iTOdr(2))
                getLoBlockRTF(Gp, Tp.iTOdr(1))
                getLoBlockRTF(Gp, Tp.iTOdr(0))

        End Select
    End Sub

    ''' <summary>
    ''' Writes a constant RTF preamble: the \rtf1 header declaring ANSI code page 1252, a font
    ''' table, a colour table, a stylesheet, an info group, page and section settings and the
    ''' list-numbering level definitions. Its text is the same on every call.
    ''' </summary>
    Public Sub RTFHeaderPt1(ByRef nR As NewProfileRecord, ByRef G As GenType, ByRef CWN As String, ByRef N As String, ByRef TRep As Short)


        PrintLine(1, "{\rtf1\ansi\ansicpg1252\uc1 \deff0\deflang1033\deflangfe1033{\fonttbl{\f0\fswiss\fcharset0" & _
        "\fprq2{\*\panose 020b0604020202020204}Arial;}}{\colortbl;\red0\green0<b>lue0;\red0\green0<b>lue255;\red0" & _
        "\green255<b>lue255;\red0\green255<b>lue0;")

        PrintLine(1, "\red255\green0<b>lue255;\red255\green0<b>lue0;\red255\green255<b>lue0;\red255\green255<b>lue255;\red0" & _
        "\green0<b>lue128;\red0\green128<b>lue128;\red0\green128<b>lue0;\red128\green0<b>lue128;\red128\green0<b>lue0;" & _
        "\red128\green128<b>lue0;\red128\green128<b>lue128;")

        PrintLine(1, "\red192\green192<b>lue192;}{\stylesheet{\nowidctlpar\widctlpar\adjustright \fs20\lang2057\cgrid \snext0 Normal;}" & _
        "{\*\cs10 \additive Default Paragraph Font;}}{\info{\title }{\author }{\operator }")

        PrintLine(1, "{\creatim\yr1999\mo1\dy4\hr11\min11}{\revtim\yr1999\mo1\dy4\hr11\min11}{\version1}{\edmins0}" & _
        "{\nofpages1}{\nofwords0}{\nofchars0}{\*\company  }{\nofcharsws0}{\vern71}}\paperw11906\paperh16838")

        PrintLine(1, "\widowctrl\ftnbj\aenddoc\formshade\viewkind1\viewscale75\pgbrdrhead\pgbrdrfoot " & _
        "\fet0\sectd \linex0\headery709\footery709\colsx709\endnhere\sectdefaultcl {\*\pnseclvl1\pnucrm" & _
        "\pnstart1\pnindent720\pnhang{\pntxta .}}{\*\pnseclvl2")

        PrintLine(1, "\pnucltr\pnstart1\pnindent720\pnhang{\pntxta .}}{\*\pnseclvl3\pndec\pnstart1\pnindent720\pnhang{\pntxta .}}{\*\pnseclvl4" & _
        "\pnlcltr\pnstart1\pnindent720\pnhang{\pntxta )}}{\*\pnseclvl5\pndec\pnstart1\pnindent720\pnhang{\pntxtb (}" & _
        "{\pntxta )}}{\*\pnseclvl6")

        PrintLine(1, "\pnlcltr\pnstart1\pnindent720\pnhang{\pntxtb (}{\pntxta )}}{\*\pnseclvl7\pnlcrm\pnstart1\pnindent720\pnhang{\pntxtb (}" & _
        "{\pntxta )}}{\*\pnseclvl8\pnlcltr\pnstart1\pnindent720\pnhang{\pntxtb (}{\pntxta )}}{\*\pnseclvl9\pnlcrm\pnstart1\pnindent720\pnhang")

        ' The trailing '{' opens a group around the report body. Together with the group opened by
        ' \rtf1, it is still open when this Sub returns, and the RTF is well formed only once both
        ' are closed with '}'.
        PrintLine(1, "{\pntxtb (}{\pntxta )}}<p>d\plain \nowidctlpar\widctlpar\adjustright \fs20\lang2057\cgrid { ")


    End Sub
    
    ''' <summary>
    ''' Prints the report title and the identity and score table. A nonzero TRep selects the team
    ''' layout, with an indented title, a Team Name line from CWN and a Team Norm line from N; zero
    ''' gives the personal title and a single Norm Group line from N.
    ''' </summary>
    Public Sub RTFHeaderPt2(ByRef nR As NewProfileRecord, ByRef G As GenType, ByRef CWN As String, ByRef N As String, ByRef TRep As Short)
        If TRep <> 0 Then
            PrintLine(1, "\li1000 \ri1000 \f22 <b> \ul \qc \cf0 TEAM REPORT  </b> \ul0 <p> <p> ")
        Else
            PrintLine(1, "<b> \ul \qc \cf0 PERSONAL REPORT  </b> \ul0 <p> <p> ")

        End If

        ' \ql returns the paragraphs to left alignment after the centred (\qc) title; in RTF,
        ' paragraph alignment carries over to following paragraphs until changed.
        PrintLine(1, "\ql <b> <t> First Name </b> <t> " & Trim(nR.PFirstName) & " <p>")
        PrintLine(1, "\ql <b> <t> Last Name </b> <t> " & Trim(nR.PLastName) & " <p>")
        ' The test date is the clock time at the moment of this call, formatted as day, full month
        ' name and four-digit year, not a date stored in the profile.
        PrintLine(1, "<b> <t> Test Date </b> <t> " & VB6.Format(Now(), "dd mmmm yyyy") & " <p>")
        ' An empty format string makes VB6.Format render the number with no fixed width or
        ' padding.
        PrintLine(1, "<b> <t> Age /Yrs </b> <t> " & VB6.Format(nR.PAge, "") & " <p>")
        ' Gen(5) is the one GenType entry printed as a value rather than placed inside a sentence.
        PrintLine(1, "<b> <t> Sex </b> <t> <t> " & G.Gen(5) & " <p>")
        PrintLine(1, "<b> <t> Category </b> <t> " & Trim(nR.PCategory) & " <p>")
        If TRep <> 0 Then
            PrintLine(1, "<b> <t> Team Name </b> <t> " & Trim(CWN) & " <p>")
            PrintLine(1, "<b> <t> Team Norm </b> <t> " & Trim(N) & " <p><p>")
        Else
            PrintLine(1, "<b> <t> Norm Group </b> <t> " & Trim(N) & " <p><p>")
        End If
        ' Repeated <t> tokens lay out the three columns; the rows below use different counts so
        ' their values line up under these headings.
        PrintLine(1, "<b> \ul <t> Learning Style <t> Raw Score <t> <t> Percentile/% \ul0 </b> <p> ")
        PrintLine(1, "<b> <t> Activist </b> <t> <t> " & VB6.Format(nR.PScore(0), "") & " <t> <t> <t> " & VB6.Format(nR.NmScore(0), "") & " <p>")
        PrintLine(1, "<b> <t> Reflector </b> <t> <t> " & VB6.Format(nR.PScore(1), "") & " <t> <t> <t> " & VB6.Format(nR.NmScore(1), "") & " <p>")
        PrintLine(1, "<b> <t> Theorist </b> <t> <t> " & VB6.Format(nR.PScore(2), "") & " <t> <t> <t> " & VB6.Format(nR.NmScore(2), "") & " <p>")
        PrintLine(1, "<b> <t> Pragmatist </b> <t> <t> " & VB6.Format(nR.PScore(3), "") & " <t> <t> <t> " & VB6.Format(nR.NmScore(3), "") & " <p><p>")
    End Sub

    ''' <summary>
    ''' Prints a three-line notice in bold, centred and indented 1000 twips from both margins; it
    ''' takes no parameters, so its wording never varies.
    ''' </summary>
    Public Sub RTFWarning()
        PrintLine(1, "\li1000 \ri1000 \f22 <b> \ul \qc \cf0 WARNING  </b> \ul0 <p> <p> ")
        PrintLine(1, "\li1000 \ri1000 \f22 <b> \qc \cf0 DALDAREL Pro V6.1 is currently unregistered.  </b> <p> <p> ")
        PrintLine(1, "\li1000 \ri1000 \f22 <b> \qc \cf0 This report includes random errors and is unsuitable for commercial puposes.  </b> <p> <p> ")

    End Sub

    ''' <summary>
    ''' A nonzero STp.Hi short-circuits: the four 'learn best' lists print in style order 0 to 3, no
    ''' 'learn least' list is printed, and Exit Sub skips the TStr dispatch. Otherwise each style in
    ''' the top rank group of TStr, with the same mapping as RTFKeyQ3, goes through getHiP2RTF,
    ''' which adds that style's 'least' list after its 'best' list.
    ''' </summary>
    Public Sub RTFHiPref2(ByRef nR As NewProfileRecord, ByRef Tp As PriType, ByRef Gp As GenType, ByRef STp As ScrType)
       
        If STp.Hi <> 0 Then
            PPABest(Gp, nR)
            PPRBest(Gp, nR)
            PPTBest(Gp, nR)
            PPPBest(Gp, nR)
            Exit Sub
        End If

        Select Case Tp.TStr
            Case "0123"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))

            Case "0122"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))

            Case "0012"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))
                getHiP2RTF(nR, Gp, Tp.iTOdr(2))

            Case "0112"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))

            Case "0111"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))

            Case "0011"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))
                getHiP2RTF(nR, Gp, Tp.iTOdr(2))

            Case "0001"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))
                getHiP2RTF(nR, Gp, Tp.iTOdr(2))
                getHiP2RTF(nR, Gp, Tp.iTOdr(1))
                
            Case "0000"
                getHiP2RTF(nR, Gp, Tp.iTOdr(3))
                getHiP2RTF(nR, Gp, Tp.iTOdr(2))
                getHiP2RTF(nR, Gp, Tp.iTOdr(1))
                getHiP2RTF(nR, Gp, Tp.iTOdr(0))
                
        End Select
    End Sub
        
    ''' <summary>
    ''' Lists every questionnaire item answered 'N' in nR.PQR, in question order. Character i + 1 of
    ''' PQR (Mid is one-based) is the answer for the QTable row whose QNumber is i, so the loop
    ''' checks PQR positions 1 to 75 against items 0 to 74. Positions past the end of a shorter PQR
    ''' never equal 'N', so those items are skipped.
    ''' </summary>
    Public Sub RTFFalseQ4(ByRef nR As NewProfileRecord)

        Dim i As Short, rS As dao.Recordset, sql$
        ' The bound 74 sets the questionnaire at 75 items; a longer questionnaire needs this bound
        ' and the QTable numbering changed together.
        For i = 0 To 74

            ' The comparison is case-sensitive under the default binary Option Compare, so a
            ' lowercase 'n' is not listed.
            If Mid(nR.PQR, i + 1, 1) = "N" Then
                ' VB6.Format(i) renders the Short counter as plain digits; on the first matching
                ' pass with i = 0, the clause reads WHERE [QNumber] = 0.
                sql = "SELECT [Question],[QType] FROM [QTable] WHERE [QNumber] = " & VB6.Format(i) & " ;"

                ' A new DAO recordset is opened through LSSDB for each listed item, so the number
                ' of queries equals the number of 'N' answers; the printed text comes from the
                ' current row's Question field.
                rS = LSSDB.OpenRecordset(sql)

                ' The printed number is i + 1, the one-based position a reader sees, while the
                ' query above uses the zero-based i.
                PrintLine(1, VB6.Format(i + 1) & ".<t> " + rS.Fields("Question").Value + " <p><p>")
                
            End If

        Next i
        
    End Sub

    ''' <summary>
    ''' Disclaimer paragraph with no parameters, identical in every report.
    ''' </summary>
    Public Sub RTFDiscl()
        PrintLine(1, "The authors of the questionnaire and of this report writer have made every effort to make their work as accurate as possible. " & _
        "However the authors, distributors and publishers can take no responsibility for the accuracy of this report nor any use of the report. " & _
        "Sole liability for over- interpretation and incorrect use of this report and questionnaire lie with the purchaser of this product. <p><p>")
    End Sub

    ''' <summary>
    ''' Section 1 opener. RT = 2 first prints two paragraphs naming the four styles; other RT values
    ''' print only the heading. RTFIntroLow is the alternative opener, with its own Section 1
    ''' heading inside a size-2 font block.
    ''' </summary>
    Public Sub RTFIntro1(ByRef nR As NewProfileRecord, ByRef Gp As GenType, ByRef RT As Short)
        If RT = 2 Then
            PrintLine(1, "The LSQ is designed to probe the relative strengths of four different learning styles. " & _
            "These styles are (in no particular order): <b> Activist, Reflector, Theorist, Pragmatist.</b> <p><p>")
            ' Uses the literal wording 'his/her' rather than Gen forms, so this sentence is
            ' identical for every respondent.
            PrintLine(1, "The one on which the individual scores the highest will be his/her preferred learning style. <p><p>")
        End If

        PrintLine(1, "<b> SECTION 1: " & Trim(nR.PFirstName) & "'s learning style.</b> <p><p>")
    End Sub

    ''' <summary>
    ''' Section 5 advice text. It reads no scores, TStr or RT, so apart from the first name and Gen
    ''' forms it is the same for every profile.
    ''' </summary>
    Public Sub RTFIntro5(ByRef nR As NewProfileRecord, ByRef Gp As GenType)
        PrintLine(1, "<font size ='3'><b> SECTION 5: Getting help from others</b></font> <p><p><br/><br/>")
        PrintLine(1, "Help from other people is potentially available at four stages: <p><p>")

        ' The four stage bullets line up with the four bold subheadings printed below, in the same
        ' order: checking the score, deciding on activities, feedback on using opportunities, and
        ' coaching.
        PrintLine(1, "<t> when " & Trim(nR.PFirstName) & " has completed and scored " & Gp.Gen(3) & _
        " LSQ and wants to check whether other people have the same perception of " & Gp.Gen(3) & _
        " approach to learning. <p>")
        PrintLine(1, "<t> when " & Gp.Gen(1) & " wants to make decisions about the kind of learning activities " & _
        Gp.Gen(1) & " should seek. <p>")
        PrintLine(1, "<t> when " & Gp.Gen(1) & " wants to get feedback in how " & Gp.Gen(1) & _
        " is using learning opportunities. <p>")
        PrintLine(1, "<t> when " & Gp.Gen(1) & " wants to get direct " & UKUS("counselling") & " on what " & _
        Gp.Gen(1) & " is doing. <p><p>")

        PrintLine(1, "<b> Checking " & Gp.Gen(3) & " LSQ Score</b> <p><p>")
        PrintLine(1, "It is sensible after completing the LSQ to ask someone else whether they see " & Gp.Gen(3) & _
        " approach to learning in the same way. " & Trim(nR.PFirstName) & " will probably only want to do this if " & _
        Gp.Gen(1) & " has doubts about " & Gp.Gen(3) & " result, and would welcome a second opinion. <p><p>")

        PrintLine(1, "<b> Deciding on Learning Activities</b> <p><p>")
        PrintLine(1, "LSQ results can be used to help " & Gp.Gen(2) & " choose which learning activities to undertake. " & _
        Gp.Gen(4) & " boss or training adviser could assist " & Gp.Gen(2) & " with this in two ways. " & _
        "They could help to check that any association " & Gp.Gen(1) & " makes between " & Gp.Gen(3) & _
        " style and an activity is accurate; is " & Gp.Gen(1) & " right to assume that a particular course would give " & _
        Gp.Gen(2) & " insufficient scope as, say, a strong Reflector? They could help to point " & Gp.Gen(2) & _
        " in the direction of opportunities which make use of " & Gp.Gen(3) & " strengths, or assist " & Gp.Gen(2) & _
        " to develop " & Gp.Gen(3) & " weaknesses. <p><p>")

        PrintLine(1, "<b> Feedback on Using Learning Opportunities</b> <p><p>")
        PrintLine(1, Trim(nR.PFirstName) & " should monitor and learn from the way in which " & Gp.Gen(1) & _
        " uses the learning activity. As in much else in life, the distance between planning to do something and " & _
        "actually achieving it can be substantial. The role of the helper here can be both to encourage " & Gp.Gen(2) & _
        " to do " & Gp.Gen(3) & " own monitoring, and to help " & Gp.Gen(2) & _
        " by giving feedback on what they see occurring while " & Gp.Gen(1) & " is learning. In the " & _
        UKUS("programmes") & " which we design and run, we build in this kind of process, using the participants. " & _
        "It is also something which " & Gp.Gen(1) & " can ask " & Gp.Gen(3) & " boss or colleagues to do for " & _
        Gp.Gen(2) & " in " & Gp.Gen(3) & " normal work situation. In this context, however, " & Gp.Gen(1) & _
        " should be selective because neither boss nor colleagues will welcome being asked to monitor " & Gp.Gen(2) & _
        " constantly instead of giving priority to their own concerns. " & Gp.Gen(0) & _
        " should be specific in the sense of asking them to watch for particular things. <p>")
        PrintLine(1, "They should not be asked 'How well do you think I am learning?' Ask instead 'what did you think about " & _
        "my response to that situation? Did I....?' <p><p>")

        PrintLine(1, "<b> Getting coaching on " & Gp.Gen(3) & " Approach</b> <p><p>")
        PrintLine(1, "We have deliberately separated this from seeking feedback, although often the two will seem to " & _
        "accompany each other naturally. We think it more helpful to see the two as separate because the capacity to " & _
        "give accurate feedback is not necessarily accompanied by the ability to give good advice. It may be sensible " & _
        "to go to a different colleague or adviser for advice on what to do. Again, while this process can be deployed " & _
        "on a formal learning programme it can also be developed on the job. " & Gp.Gen(0) & _
        " may choose to go to a colleague with particular learning strengths to see how he or she does it. We said at " & _
        "the beginning of this section that help is potentially available. We " & UKUS("recognise") & _
        " that some people are reluctant to ask for help. We know also that some people lack the capacity to give help. " & _
        "However, our experience in general is that more people can ask and more can give than currently do so. <p>")
        PrintLine(1, "We have found that an awareness of different learning styles puts learning on the map, so to speak, " & _
        "and makes if far easier for people to broach the subject and ask for feedback and coaching from those about them. " & _
        "It is up to " & Gp.Gen(3) & " to take the initiative in getting help from others. <p><p>")
    End Sub
        
End Module
