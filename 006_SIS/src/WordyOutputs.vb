''' <summary>
''' Builds report text about a person held in Name, plus advice for the person held in YourName on
''' dealing with them, by handing string fragments to Send one at a time. Each Sub stands alone and
''' calls nothing but Send. Each one joins literal sentences with Name, YourName and a set of short
''' word variables placed wherever the grammar needs a subject, object or possessive word. The
''' fragments carry HTML tags such as &lt;p&gt; and &lt;b&gt;. No Sub takes arguments or returns
''' anything, so whatever those variables hold at call time is what appears, and the caller decides
''' which Subs to run and in what order. The Subs form groups: graded single-trait paragraphs,
''' bold-labelled profiles, paragraphs pairing both people, and lettered advice lists.
''' </summary>
Module WordyOutputs
    ''' <summary>
    ''' Most rigid step of a four-step scale that A1 to A4 cover, running from uncompromising here
    ''' to open to persuasion in A4. Each step emits one paragraph and the closing tag pair.
    ''' </summary>
    Sub A1()
        ' CHHL sits where an object word is needed ("enable ... to carry") and CHSL where a
        ' subject is needed. Nothing here adjusts the words, so swapping the two variables
        ' produces broken grammar in the output.
        Send(Name & " tends to see things in an uncompromising, rigid and dogmatic way.  These traits, however, enable " & CHHL & " to carry specified tasks through to completion and can aid in guiding others towards successful completion of a business deal. However, they also illustrate that " & CHSL & " may lack flexibility in dealing with change.")
        ' Two consecutive <p> tags close the paragraph. Every Sub in the module ends with this
        ' same pair, so text from back-to-back calls stays separated without the caller adding
        ' markup.
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Second step of the scale: still rigid, but framed as offering simple choices. CHsHrL fills
    ''' the possessive slot ("according to ... own methods"), and Name is repeated rather than
    ''' replaced by a pronoun variable.
    ''' </summary>
    Sub A2()
        Send(Name & " tends to expect things to be completed according to " & CHsHrL & " own methods and tends to be quite rigid in dealing with problems. As a result, " & Name & " tends to provide relatively simple choices which others can follow.  However, " & CHSL & " may lack adaptability.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Third step: not dogmatic. Sentences that begin with a spliced word use CHSU, and
    ''' mid-sentence ones use CHSL. The U/L ending tracks capitalisation, so an edit that moves a
    ''' variable to the start of a sentence must switch it to the U form.
    ''' </summary>
    Sub A3()
        Send("Since " & Name & " is not a dogmatic person, " & CHSL & " is tolerant of uncertainty.  " & CHSU & " can compromise when necessary and is thus open to the views of others. " & CHSU & " may need to improve " & CHsHrL & " method of presentation in order for " & CHHL & " to be successful in expressing " & CHsHrL & " point of view.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Most flexible step of the scale. It reuses CHSL twice mid-sentence and ends on the drawback
    ''' of that flexibility for guiding others.
    ''' </summary>
    Sub A4()
        Send(Name & " tends to compromise and be open to persuasion. As a result, " & CHSL & " will be prepared to do things suggested by others, if it appears sensible.  This flexibility and tolerance of uncertainty indicates adaptability to change, but can also create some difficulty if " & CHSL & " needs to provide guidance to others.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing paragraph in which both people are called Enthusiasts. It uses only Name and
    ''' YourName, with no pronoun variables, so it is unaffected by how those words are set.
    ''' </summary>
    Sub CEhAhSEhAh()
        Send("Since " & YourName & " and " & Name & " are Enthusiasts, they will perceive each other as competitive, dominating, outgoing and people oriented. " & YourName & " should ensure that importance is placed on completion of the sale or else all the initial enthusiasm may be wasted.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is the Analyst. HSL always refers back to YourName, while the
    ''' CH-prefixed words refer to Name; this split holds across the module and is the key to
    ''' editing any two-person paragraph.
    ''' </summary>
    Sub CEhAhSElAl()
        Send("Since " & YourName & " is an Analyst,  " & HSL & " will need to relate to " & Name & "'s complementary nature. If " & YourName & " is to succeed, " & HSL & " will need to be concerned about " & Name & "'s ability to sustain concentration and the impulsive and dominating nature.  " & YourName & " should avoid discussing facts, avoid being too detail conscious, avoid breaking down the sale into its component parts and preferably use a direct and personal approach rather than put it all down on paper. This friendly, person oriented approach will work better than relying on just technical skills.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is the more assertive and expressive party. HsHrL is the
    ''' possessive word for YourName, the counterpart of CHsHrL for Name.
    ''' </summary>
    Sub CElAlSEhAh()
        Send(YourName & " will tend to be more assertive  and more expressive  than " & Name & ". " & YourName & " will need to work hard to relate to " & Name & "'s closed and calm character. " & YourName & " will tend to impress  " & Name & " with facts, ethics and consistency.  For " & YourName & " to relate better with a less emotional and assertive person, " & YourName & " should be formal and punctual whilst playing down " & HsHrL & " competitive and forceful  manner. " & YourName & " should maintain " & HsHrL & " social distance, and keep friendly advice and humour to a minimum. " & YourName & " will however need to  push  " & Name & " into making a decision.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which both are Analysts. HSL stands in for YourName twice, and Name appears only
    ''' as a repeated literal.
    ''' </summary>
    Sub CElAlSElAl()
        Send(YourName & " and " & Name & " tend to be Analysts and both may wait for the other to take the lead. Communication can be difficult because they both tend to be wary of people. In a conversation, " & YourName & " will make " & Name & " more comfortable if " & HSL & " is confident and definite. If repeat business is important to " & YourName & ", then " & HSL & " should make the initial effort to be friendly - perhaps by discussing subjects of known importance to " & Name & ". Friendship between them will however be difficult to achieve.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' First of four trust-scale paragraphs (D1 to D4), running from trusting and supportive to
    ''' shrewd and self-interested. Each ends with the usual tag pair.
    ''' </summary>
    Sub D1()
        Send(Name & " is a straightforward and pleasant person when dealing with customers, clients and colleagues. On occasion, however, there will be people who believe " & CHSL & " is too concerned about consequences and is too trusting. Nevertheless being a sensitive person does not necessarily make " & CHHL & " gullible but merely indicates that " & CHSL & " will be relatively supportive, reassuring and generous within the work environment.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Second trust step: mostly trusting with some self-interest. CHSU opens a sentence after ".
    ''' ", which is why the upper-case form is used there.
    ''' </summary>
    Sub D2()
        Send(Name & " is reasonably straightforward when dealing with customers, clients and colleagues. Some people, however, view " & CHHL & " as a bit too trusting.  " & CHSU & " is to some extent self-interested but nevertheless tends to be concerned about possible negative consequences of business deals.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Third trust step: shrewd and expedient. It uses only Name and CHSL, with no object or
    ''' possessive words.
    ''' </summary>
    Sub D3()
        Send("As a reasonably self-interested person, " & Name & " is quite good at being shrewd, worldly and expedient. Colleagues say " & CHSL & " can be quite difficult to read.  As a reasonably tough business person, " & CHSL & " will tend to be detached about the consequences of necessary actions, even if they conflict with personal feelings.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Most self-interested trust step. It opens with the possessive CHsHrL in mid-sentence
    ''' position after "Whatever", then switches to CHSU at each sentence start.
    ''' </summary>
    Sub D4()
        Send("Whatever " & CHsHrL & " sociability, " & Name & "'s colleagues will find " & CHHL & " a relatively difficult person to read and as a result, " & CHsHrL & " intentions can be misunderstood. " & CHSU & " also possesses a reasonably strong tendency to be shrewd, worldly and expedient and may be labelled as self-interested. " & CHSU & " is also likely to be a tough business person who will be able to set aside personal feelings and will not be overly concerned with the consequences of necessary actions.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Profile opener for the Enthusiast case. The article, opening tag, label, closing tag and
    ''' description go out as five Send calls in this order, so the bold label sits inline between
    ''' "As an" and the description.
    ''' </summary>
    Sub DEhAh()
        ' The article is fixed to match the label's first letter ("an Enthusiast"), so renaming
        ' the label means checking this string as well.
        Send("As an ")
        Send("<b>")
        Send("Enthusiast,")
        Send("</b>")
        ' Unlike EhAh, which carries the same label, this description also tells YourName how to
        ' approach Name.
        Send(Name & " will tend to be more assertive than most people. " & CHSU & " will be most comfortable in positions of power and control because " & CHSL & " tends to enjoy managing people. " & CHSU & " will take the initiative and be proactive. " & YourName & " must be careful to ensure that " & Name & "'s apparent enthusiasm does not lead to over-confidence. " & YourName & " should try not to come into conflict with " & Name & "'s assertiveness. " & Name & " will want to relate to " & YourName & " as a person and therefore a warm approach is important. " & Name & " is likely to be amicable and will tend to express " & CHsHrL & " feelings.  By being friendly and positive, " & YourName & " will put " & Name & " at ease.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Team-player profile opener with the same five-call pattern. Here the article is "a", to suit
    ''' the label.
    ''' </summary>
    Sub DEhAl()
        Send("As a ")
        Send("<b>")
        Send("Team-player,")
        Send("</b>")
        ' CHsHrU starts the last sentence with a capitalised possessive, the only such use in this
        ' Sub.
        Send(Name & " is likely to be a relatively quiet person. " & CHSU & " tends not to be naturally assertive, tends not to be energetic and tends to be reactive. " & YourName & " will therefore have to put energy into the sale but must ensure high quality work since " & Name & " likes high standards. " & Name & " will be detail-oriented and will be impressed by in-depth knowledge about facts, quality and ethics. " & YourName & " should ensure that " & HSL & " is punctual for meetings since social etiquette will also be valued. Nevertheless " & Name & " will be an amiable and friendly person and so there will be little conflict between " & CHHL & " and others. " & CHsHrU & " desire for friendship and positive feedback will mean that " & CHSL & " will tend not to do things with negative repercussions on others.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Director profile opener with the same label pattern.
    ''' </summary>
    Sub DElAh()
        Send("As a ")
        Send("<b>")
        Send("Director,")
        Send("</b>")
        ' This description reads only Name and the Name-side words. Unlike DEhAh, DEhAl and DElAl,
        ' it never mentions YourName.
        Send(Name & " will tend to take control of situations and be comfortable managing people. Since " & Name & " is a leader, " & CHSL & " will seek power  and will act quickly. " & CHSU & " will be results-oriented and will want to make decisions. " & Name & " will tend to be reserved or moody.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Analyst profile opener. It uses "an" because the label starts with a vowel.
    ''' </summary>
    Sub DElAl()
        Send("As an ")
        Send("<b>")
        Send("Analyst,")
        Send("</b>")
        ' The closing sentences turn to what YourName must prepare: information, evidence of
        ' quality and punctuality.
        Send(Name & " will be unassuming, unassertive and calm. " & CHSU & " will tend not to take the initiative or take control, will not be overly forceful and will not be energetic. " & Name & " will be good at details and is likely to appreciate a quality presentation. " & YourName & " must have all the information available and examples that will provide " & Name & " with evidence of quality. " & YourName & " should be knowledgeable about facts and ethics, and be punctual for meetings since social etiquette is important.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Enthusiast profile that describes Name alone, with no mention of YourName. DEhAh sends the
    ''' same label independently, so a change to shared wording has to be made in both.
    ''' </summary>
    Sub EhAh()
        Send("As an ")
        Send("<b>")
        Send("Enthusiast,")
        Send("</b>")
        ' The paragraph weighs strengths such as leadership and output against the informality and
        ' inconsistency that come with showing emotion.
        Send(Name & " is ambitious, demanding and tends to take control of situations whenever possible. " & CHSU & " is creative and enthusiastic.  At meetings, " & CHSL & " is comfortable taking the lead.  " & CHSU & " is also a respected member of the team because " & CHSL & " produces a high output of work.  Moreover " & CHSL & " is sensitive about peoples' feelings and will be seen as a warm person who is 'people oriented'. This ability to show emotions can be a source of motivation at work, but can also result in informality and inconsistency.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Advice list for the Enthusiast case: general items (a) to (d), then a bold "The meeting"
    ''' heading and items (a) to (g). The letters are typed into each string, so adding or removing
    ''' an item means relettering the rest by hand.
    ''' </summary>
    Sub EhAhFinal()
        Send("(a)   " & YourName & " should aim to generate social ties by being personable and forward whilst also tactful and non-competitive. " & YourName & " should be sensitive to the situation and, if necessary, should be prepared to adopt a subordinate role with " & Name & ". " & HSU & " should be enthusiastic, friendly and warm. " & YourName & " should be enthusiastic, not be led into over-promising, and allow " & Name & " to make the decisions since " & Name & " can be egotistical.")
        ' A single <p> separates items inside a list, while a double pair marks the end of a
        ' section, as at the close of item (d) below.
        Send("<p>")
        Send("(b)   " & Name & " looks for success and excitement from work (e.g. from social stimulation). " & YourName & " should not appear to be lacking in social skills.")
        Send("<p>")
        Send("(c)   Intrusion into " & Name & "'s personal space can be expected to be acceptable since a noisy, relatively exciting behaviour tends to be preferred. " & YourName & " should adjust " & HsHrL & " style accordingly.")
        Send("<p>")
        Send("(d)   " & YourName & " should be casual, maintain eye contact and use inflection in the voice. There is no need to be overly factual or overly business oriented. However maximum effort will be expected and " & YourName & " should not mind a lack of order during conversation etc.")
        Send("<p>")
        Send("<p>")
        ' The heading goes out as three fragments (open tag, text, close tag), the same pattern
        ' the profile Subs use for their labels.
        Send("<b>")
        Send("The meeting")
        Send("</b>")
        Send("<p>")
        Send("(a)   " & YourName & " should appeal to " & Name & "'s character as well as the business in hand. " & YourName & " should create a stimulating and interesting presentation and look for ways of pleasing " & Name & "'s long term ambitions and vanity.")
        Send("<p>")
        ' HSL appears twice here, and both refer to YourName: first as the one being introduced,
        ' then as the owner of what is offered.
        Send("(b)   In " & YourName & "'s introduction, " & HSL & " should be friendly and enthusiastic but should also stress how what " & HSL & " has will work for " & Name & ". ")
        Send("<p>")
        Send("(c)    " & YourName & " should be warm and people oriented. " & HSU & " should be prepared to deal with an inconsistent, dominating, undisciplined and egotistical individual.")
        Send("<p>")
        ' HHS fills the reflexive slot after "present", so YourName presents their own self.
        ' EhAlFinal and LLHL use the same variable in the same position.
        Send("(d)    When in the meeting, " & YourName & " should present " & HHS & " as an exciting and warm person. Since ambition and stimulation tend to be important to " & Name & ", " & YourName & " should show how this can be achieved. Since " & Name & " does not want to be outside the centre of attention, " & YourName & " should present directly to " & CHHL & ".  " & YourName & " should be tactful so that " & Name & " feels that " & CHSL & " has made the decision but should always be enthusiastic to maintain attention.")
        Send("<p>")
        Send("(e)   " & YourName & " should continue to be enthusiastic, friendly and demonstrate the benefits to act. " & YourName & " should provide opinions and stories involving people if possible.")
        Send("<p>")
        Send("(f)   From a relatively long term perspective, " & Name & " will probably tend to act impulsively, and outside established routine.")
        Send("<p>")
        ' CHHS fills the Name-side slot after "the final decision", the same position ElAhFinal
        ' uses in its closing item.
        Send("(g)   " & Name & " will want to make the final decision " & CHHS & " but will require guidance. As such " & YourName & " would be wise to present a few alternatives from which " & Name & " can choose.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Team-Player profile of Name alone. It has the same five-call label pattern, and its label
    ''' string is sent separately from the one in DEhAl.
    ''' </summary>
    Sub EhAl()
        Send("As a ")
        Send("<b>")
        Send("Team-Player,")
        Send("</b>")
        Send(Name & " will tend to believe that quality of work, attention to detail and standards are important. " & CHSU & " is a 'feeling' type of person and a listener who is interested in people and therefore is relatively sensitive about the way people perceive " & CHHL & ".  As a 'feeling' person, " & CHSL & " will be quite motivated but on the other hand, may show some inconsistencies.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Advice list for the Team-Player case. It has six general items, (a) to (f), before the
    ''' meeting heading, rather than the four used in EhAhFinal, followed by meeting items (a) to
    ''' (g).
    ''' </summary>
    Sub EhAlFinal()
        Send("(a)   " & YourName & " should concentrate on being friendly and respectful.  " & HSU & " should generate social ties and be personable either by being forward or agreeable. " & YourName & " should lead " & Name & " to the decision whilst not putting " & CHHL & " off by being overly forward and insistent.")
        Send("<p>")
        Send("(b)   " & YourName & " should be enthusiastic and warm but also direct. " & HSU & " should be punctual for meetings.  " & YourName & " should note that " & Name & " is likely to value personal security as a consequence of the sale.")
        Send("<p>")
        ' This list suggests a "fait accompli" in some situations, while ElAhFinal item (b)
        ' advises against one. Each list is independent text chosen by the caller.
        Send("(c)   " & Name & " wants to be safe and secure in " & CHsHrL & " decision making. Since " & Name & " will not be hurried and will tend to need support, " & CHSL & " will require a certain amount of direction. In some situations " & YourName & " could try presenting " & Name & " with a 'fait accompli' so long as it is done in a non-threatening and friendly manner. ")
        Send("<p>")
        Send("(d)   Entering " & Name & "'s physical space can be expected to be quite acceptable since friendly behaviour tends to be preferred.")
        Send("<p>")
        Send("(e)   " & YourName & " should be casual, try to maintain eye contact, and use inflection in the voice. There is no need to keep the tone business oriented. However maximum effort to relate will be expected and " & YourName & " should try to be animated.")
        Send("<p>")
        ' HSU opens the sentence for YourName, the capitalised form of HSL.
        Send("(f)   When discussing the facts however, " & YourName & " must be accurate and have all information available.  " & HSU & " needs to be detailed and knowledgeable in order to appeal to " & Name & "'s relatively introverted nature.")
        Send("<p>")
        Send("<p>")
        Send("<b>")
        Send("The meeting")
        Send("</b>")
        Send("<p>")
        ' Meeting items start again at (a) after the heading; the lettering restarts per section.
        Send("(a)   " & YourName & " should plan a stimulating and interesting presentation.  " & YourName & " should expect " & Name & " to be somewhat awkward and conforming although friendly and understanding. ")
        Send("<p>")
        Send("(b)   In " & YourName & "'s introduction, " & HSL & " should be friendly, enthusiastic and confident but should not frighten " & Name & "'s basic insecurity.")
        Send("<p>")
        Send("(c)   " & YourName & " should be warm and people oriented. " & HSU & " should be prepared to deal with someone who can be respectful and agreeable while also unsure, inconsistent, dependent and awkward.")
        Send("<p>")
        Send("(d)   When " & YourName & " presents " & HsHrL & " plans, " & HSL & " should present " & HHS & " as a warm person. Since friendly relations tend to be important to " & Name & ", " & YourName & " should always be agreeable.")
        Send("<p>")
        Send("(e)   " & YourName & " should continue to be enthusiastic, friendly, detailed and organised as well as encourage " & Name & " to act. " & YourName & " should provide opinions and stories involving people if possible, whilst also appealing to " & Name & " in terms of knowledge, facts, and good sense.")
        Send("<p>")
        Send("(f)   " & Name & " will tend not to act and will positively avoid difficult social situations (such as conflict and aggression) because " & CHSL & " is a good-natured person.")
        Send("<p>")
        ' The closing item combines several conditions (limited alternatives, positive lead, not
        ' too strong), all aimed at YourName through HSL and HSU.
        Send("(g)   " & YourName & " should provide " & Name & " with a limited number of alternatives and " & HSL & " will need to act in a positive way to lead " & Name & " into the desired course of action. However " & Name & " can easily be frightened off if " & YourName & " comes on too strong. " & HSU & " should appeal to personal values and have facts and information available to support the argument.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Director profile of Name alone. Its wording differs from DElAh and is maintained separately.
    ''' </summary>
    Sub ElAh()
        Send("As a ")
        Send("<b>")
        Send("Director,")
        Send("</b>")
        ' CHHL appears three times as an object ("make ... a leader", "prefer ... to be") and CHSL
        ' as a subject. Both refer to Name.
        Send(Name & " will tend to be the centre of attention and will tend to take control of meetings. " & CHSU & " will tend to be an assertive, energetic, determined and efficient individual and as a result will tend to generate a high output of work. Since " & CHSL & " will tend not to express feelings to a great extent, " & CHSL & " will be viewed as an independent, formal and serious person. This element of predictability will tend to make " & CHHL & " a leader of the team. However people will comment that they would prefer " & CHHL & " to be less impatient, less demanding, more sensitive and more 'fun loving' in the way " & CHSL & " interacts with people.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Advice list for the Director case: general items (a) to (d), heading, then meeting items (a)
    ''' to (g).
    ''' </summary>
    Sub ElAhFinal()
        Send("(a)   " & YourName & " should reduce conflict by either being diplomatic or non-confrontational. " & YourName & " should show tact but should not be tempted to over-promise.  " & HSU & " should be punctual for meetings and be prepared to let " & Name & " make, or appear to make, the decisions.")
        Send("<p>")
        ' Name's need to be seen making the decisions recurs in items (d) and (g) of the meeting
        ' section.
        Send("(b)   " & Name & "'s basic need is to show that " & CHSL & " is in charge and is the one making the decisions. " & YourName & " should not try and present " & Name & " with a 'fait accompli.'")
        Send("<p>")
        Send("(c)   " & YourName & " should try to be reserved when selling. " & HSU & " should not be overly concerned if " & Name & " is a bit formal and distant in " & CHsHrL & " behaviour.")
        Send("<p>")
        Send("(d)   " & YourName & " should be steady, fairly formal and should not mind being pushed around.  " & HSU & " should not take offence if " & Name & " is autocratic in behaviour.")
        Send("<p>")
        Send("<p>")
        Send("<b>")
        Send("The meeting")
        Send("</b>")
        Send("<p>")
        ' HsHrL refers to YourName's meeting and CHsHrL to Name's influence. Both possessives
        ' appear in one sentence, so the prefix decides whose word is used.
        Send("(a)   " & YourName & " should think of " & HsHrL & " meeting with " & Name & " in terms of how to increase " & CHsHrL & " influence and power within the organisation, particularly if it can be achieved within the immediate future.")
        Send("<p>")
        Send("(b)   " & YourName & " should stress how what " & HSL & " has will work for " & Name & ". " & YourName & " should be direct and to the point.")
        Send("<p>")
        Send("(c)   " & YourName & " should be precise and explore how " & Name & " will benefit. " & HSU & " should be prepared to deal with a pushy, harsh and dominating individual.")
        Send("<p>")
        Send("(d)   When " & YourName & " presents, " & HSL & " should demonstrate the personal advantages of using what is offered. Since influence will tend to be important to " & Name & ", " & YourName & " should show how this can be achieved. Since " & Name & " does not want to be outside the centre of attention, " & YourName & " should present directly to " & CHHL & ". " & YourName & " should be tactful so that " & Name & " feels that " & CHSL & " has made the decision but should always be decisive since inaction will be rejected.")
        Send("<p>")
        Send("(e)   " & YourName & " should stick to the business and not feel it necessary to take an interest in " & Name & " as a person.")
        Send("<p>")
        Send("(f)   " & Name & " will probably tend to act quickly and with little concern for others. " & CHSU & " is more interested in the benefits and how further control can be established.")
        Send("<p>")
        ' CHHS takes the same slot after "final decision" as in EhAhFinal item (g).
        Send("(g)   " & YourName & " should provide " & Name & " with a limited number of alternatives as a guide in determining the best course of action.  However " & Name & " will be happiest if making the final decision " & CHHS & ".")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Analyst profile of Name alone. It has the same label pattern, and its wording is separate
    ''' from DElAl.
    ''' </summary>
    Sub ElAl()
        Send("As an ")
        Send("<b>")
        Send("Analyst,")
        Send("</b>")
        ' The paragraph contrasts two views of Name by repeating CHHL as the object in both.
        Send(Name & " is more likely to be a team player than a natural leader. " & CHSU & " will be concerned with ensuring that quality of work, standards and ethics are reasonably high. Some people will probably tend to view " & CHHL & " as a quiet and reserved person who they will respect and value.  Others will view " & CHHL & " as not being as sensitive towards people's feelings as " & CHSL & " might be.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Advice list for the Analyst case: general items (a) to (d), heading, then meeting items (a)
    ''' to (f), one fewer than the other three lists.
    ''' </summary>
    Sub ElAlFinal()
        Send("(a)   " & YourName & " should pay attention to details and should not exaggerate. " & HSU & " should be reliable, precise, steady and consistent and should not make promises which cannot be kept.")
        Send("<p>")
        Send("(b)   " & YourName & " should prepare the information for presentation - probably in writing as well.")
        Send("<p>")
        Send("(c)   " & YourName & " should adopt a quiet, steady and slightly formal approach and should try to behave as expected.")
        Send("<p>")
        ' The only Name-side word in this item is the possessive CHsHrL; the rest of the item
        ' addresses YourName by name.
        Send("(d)    If " & Name & " is a little socially awkward or restrained, " & YourName & " should not take it personally. " & Name & " is probably like this even with " & CHsHrL & " most intimate of friends.  As such, " & YourName & " should concentrate on the nature of the business.")
        Send("<p>")
        Send("<p>")
        Send("<b>")
        Send("The meeting")
        Send("</b>")
        Send("<p>")
        Send("(a)   " & YourName & " should appeal to " & Name & "'s need to take the safe option so that the venture will not be too risky.")
        Send("<p>")
        Send("(b)   " & YourName & " should begin the meeting by informing " & Name & " of the practical aspects.")
        Send("<p>")
        Send("(c)   " & YourName & " should ensure " & HSL & " guides " & Name & " towards the decision since it will probably be too easy to make the mistake of taking charge.")
        Send("<p>")
        Send("(d)   In " & HsHrL & " presentation, " & YourName & " should not dominate the situation but should be confident without being too assertive.  " & HSU & " should ensure that the project is properly planned and that all the ramifications have been thought through.")
        Send("<p>")
        Send("(e)   " & YourName & " should be practical, sensible and detailed. " & HSU & " should use facts to support the argument whenever possible and take time to explain.")
        Send("<p>")
        ' The final meeting item tells YourName to limit choices and book the next appointment,
        ' which closes the list before the trailing tag pair.
        Send("(f)   " & YourName & " should not allow " & Name & " to take too long to arrive at a decision but should present a small number of choices and arrange the next appointment before leaving.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is the Team-player facing a more assertive Name. It uses "they"
    ''' and literal names and no pronoun variables.
    ''' </summary>
    Sub HHHL()
        Send("Since " & YourName & " is a Team-player, they should be able to relate to each other in terms of their friendly and personable natures. " & YourName & " will need to be aware that " & Name & " has a more assertive, out-going style. " & YourName & " should be prepared to take less time, have a more competitive nature whilst nevertheless trying to build a personal relationship.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is a Director. Like HHHL, it relies only on Name and YourName.
    ''' </summary>
    Sub HHLH()
        Send("Since " & YourName & " is a Director, they should relate to each other because of their proactive and dominating characters. However " & YourName & " will need to develop more concern for people and be more people oriented.  A friendly and understanding approach by " & YourName & " will be more effective than a reserved approach.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is an Enthusiast. HSL refers to YourName and CHsHrL to Name's
    ''' approach, and the advice centres on giving Name a short list of alternatives.
    ''' </summary>
    Sub HLHH()
        Send("Since " & YourName & " is an Enthusiast, " & HSL & " will be able to relate to " & Name & " by providing support and friendship. However " & YourName & " will need to deal with " & Name & "'s indecisive nature and " & CHsHrL & " overly detailed, unenergetic approach in achieving results. " & YourName & " will tend to take control, but it may be better to present " & Name & " with a short list of alternatives. " & YourName & " needs to have detailed information, facts to hand and technical knowledge in order to impress.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is the Team-Player. HsHrL carries YourName's possessive ("using
    ''' ... capable ... manner").
    ''' </summary>
    Sub HLHL()
        Send("Since " & YourName & " is a Team-Player, " & HSL & " will be able to relate to " & Name & " by using " & HsHrL & " capable, amiable and emotionally supportive manner.  To achieve the sale, " & YourName & " needs to be business like, stick to deadlines and be decision oriented. " & YourName & " will have to push " & Name & " to make the decision.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is a Director facing a quiet, detailed Name. HSU starts two
    ''' sentences that refer back to YourName.
    ''' </summary>
    Sub HLLH()
        Send(YourName & " is a Director and they will relate to each other best by accepting their complementary skills.  " & YourName & " will need to adjust to  " & Name & "'s quiet character and detailed knowledge. " & HSU & " may be frustrated  by " & Name & "'s lack of motivation, poor time keeping, desire to know everything and emotional inconsistency. " & YourName & " should be friendly and technical.  " & HSU & " needs to push " & Name & " to make decisions and should be expressive in manner. " & YourName & " will be able to achieve much more by being an emotional support to " & Name & " rather than distant and reserved.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is an Analyst. HSU starts the sentence about reducing personal
    ''' distance.
    ''' </summary>
    Sub HLLL()
        Send("Since " & YourName & " is an Analyst, they can relate to each other because they are both relatively quiet. " & YourName & " needs to be more expressive to appeal successfully to " & Name & "'s emotional feelings. " & HSU & " should strive to reduce personal distance and should be interested in people in order to create a positive impression.  " & YourName & " should strive to create an amicable relationship.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is an Enthusiast facing a competitive Name. It uses no pronoun
    ''' variables and advises YourName to be less expressive.
    ''' </summary>
    Sub LHHH()
        Send(YourName & " is an Enthusiast and will be able to relate to " & Name & "'s competitiveness and desire to be in control. However " & Name & " will question " & YourName & "'s expressiveness. Thus " & YourName & " should be less friendly, should avoid personalising conversations, should maintain personal distance  and should be reserved in manner.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is a Team-player facing a fast, powerful Name. HSL appears once,
    ''' in the conditional clause.
    ''' </summary>
    Sub LHHL()
        Send(YourName & " is a Team-player and may find it difficult to relate to " & Name & "'s speed, enthusiasm and sense of power. " & YourName & " will need to be tougher, less expressive and more dynamic than comes naturally if " & HSL & " is going to get " & Name & "'s attention. " & YourName & " needs to show less concern for possible ramifications and should avoid personal conversations and too many details.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing with matching styles. HHL is the object word for YourName ("give ... an advantage"),
    ''' and HSL is the subject word.
    ''' </summary>
    Sub LHLH()
        Send(YourName & " has a similar communication style to " & Name & ".  They  both  perceive the other as decisive, controlling, assertive, calm and emotionally distant. For " & YourName & " to relate better to " & Name & ", " & HSL & " needs  to avoid competition whilst emphasising the personal advantages to " & Name & " of making the appropriate decision. With much in common, " & YourName & " can create a good initial and lasting impression that will give " & HHL & " an advantage over others so long as " & HSL & " avoids conflict.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is an Analyst facing a quicker, commanding Name. HSL appears twice
    ''' as the subject referring to YourName.
    ''' </summary>
    Sub LHLL()
        Send(YourName & " is an Analyst and thus " & HSL & " will tend to relate to " & Name & "'s quiet determination and unassuming nature. Since " & Name & " will tend to have greater speed of action, desire for command  and adventurous manner,  " & YourName & " should use a lively and enthusiastic approach. Nevertheless " & HSL & " should not be pushy since " & Name & " will prefer to be in charge. " & YourName & " should keep to the business in hand and not try to personalise it. " & Name & " will have less of a need for detailed information and facts than the average person, and will be impressed if " & YourName & " sets relatively strict time limits for decisions to be made.")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which YourName is the Team-Player and the more emotional of the two. It uses HHL,
    ''' HsHrL and HHS for YourName in one paragraph.
    ''' </summary>
    Sub LLHL()
        ' HHL is used as a plain object word in LHLH, and here it has "self" appended to form a
        ' reflexive. Whatever value it holds must read correctly in both roles.
        Send("As a 'Team-Player,' " & YourName & " is more of a feeling person than " & Name & " and as a result tends to show more emotions. However " & YourName & " will relate to " & Name & "'s unassertive nature as well as the desire for quality. " & YourName & " must be prepared to push both " & HHL & "self and " & Name & " in order to arrive at a decision. Moreover " & YourName & " should not be concerned or disturbed by  " & Name & "'s cool nature. " & YourName & " should forsake 'feelings' to relate better to " & Name & ".  In some situations however, it may be possible for " & YourName & " to use " & HsHrL & " 'people' skills as a means of selling " & HHS & ".")
        Send("<p>")
        Send("<p>")
    End Sub
    ''' <summary>
    ''' Pairing in which both are emotionally closed but YourName is the more assertive. It ends by
    ''' pressing YourName to make Name aware of the cost of delay.
    ''' </summary>
    Sub LLLH()
        ' HsHrL is the possessive that ties the listed tendencies (haste, bossiness and so on) to
        ' YourName rather than to Name.
        Send("Whilst " & YourName & " tends to be as emotionally closed as " & Name & ", " & YourName & " tends to be a stronger, more extraverted and assertive person who tends to take the lead.  Whilst they relate to each others' reserved manners, " & YourName & " needs to ensure that " & Name & " does not question " & HsHrL & " haste, bossiness, decisiveness, competitiveness and risk taking tendencies.  " & YourName & " should play down these tendencies. Nevertheless " & YourName & " should not give " & Name & " too much of an opportunity to make decisions because they may never be made. " & YourName & " should summarise the facts and various outcomes, rely more on self-discipline than enthusiasm and ensure that " & Name & " is aware of the financial implications of taking too long to make the decision.")
        Send("<p>")
        Send("<p>")
    End Sub
End Module
