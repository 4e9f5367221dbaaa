Partial Module modQuestionSet
    ''' <summary>
    ''' Writes the Spanish wording into slots 1 through 264 of QS, one question per slot. Each
    ''' assignment replaces whatever the slot held, so calling this after another language's setter
    ''' switches exactly these slots to Spanish. Slot 0 and any slot above 264 are never written
    ''' here and keep their previous contents. QS must accept index 264, or the assignments near the
    ''' end fail at run time.
    ''' </summary>
    Public Sub setquestionnaireSpanish12()


        ' The index, not the line's position, decides which question number a text gets.
        ' Reordering lines leaves the result unchanged, but changing an index moves the question
        ' to another number on the test screens. Each string is stored exactly as written,
        ' including its leading spaces and closing punctuation.
        QS(1) = "   Estas siempre activo y haciendo algo si no estas durmiendo?."
        ' Every index from 1 to 264 is written exactly once in this method. If an index appeared
        ' twice, the later line would silently replace the earlier text and leave some other slot
        ' unfilled.
        QS(2) = "   Tiendes a limitar tus relaciones a unos pocos pero selectos?."
        ' Each text is written with plain Spanish letters and no opening inverted question mark,
        ' so it starts directly with its first word after the three-space indent.
        QS(3) = "   Son tus enfados cortos y rapidos?."
        QS(4) = "   Haces lo que otros desean que hagas?."
        QS(5) = "   Tienes tendencia hacia la pereza?."
        ' QS(6) keeps the two spaces between "con" and "oponentes", because the literal is copied
        ' exactly; many later strings also hold doubled spaces that are stored the same way.
        QS(6) = "   Crees que es arriesgado comprometerte con  oponentes politicos?"
        QS(7) = "   Te consideras una persona equilibrada?."
        QS(8) = "   Deseas a menudo ser una persona distinta?."
        QS(9) = "   Te sientes a menudo solo, incluso cuando estas con otra gente?."
        ' Slots 1 to 10 form the first group. The blank lines between groups are layout only and
        ' have no effect on which slot receives a text.
        QS(10) = "   Sueles preocuparte sin motivo?."

        ' Most texts end with "?.", a question mark followed by a period. A few, such as QS(6)
        ' above, end with "?" alone. Each slot keeps its own ending, so two similar questions may
        ' still differ by their last character.
        QS(11) = "   Sientes a menudo que no tienes el suficiente control sobre la direccion que tu vida esta tomando?."
        QS(12) = "   Te propones visitar a tu medico incluso si crees que solo tienes un resfriado?."
        QS(13) = "   Sientes con frecuencia una fuerte necesidad de confesar algo que hayas hecho?."
        QS(14) = "   Es muy importante para ti que todo este limpio y ordenado?."
        QS(15) = "   La vida sin riesgo, seria demasiado insipida para ti?."
        ' The comma in "decidirte ,consideras" sits after the space, and QS(16) stores it in that
        ' position because the literal is copied character for character.
        QS(16) = "   Antes de decidirte ,consideras cuidadosamente todas las ventajas e inconvenientes?."
        QS(17) = "   Hiciste alguna vez novillos cuando ibas al colegio?."
        QS(18) = "   Prefieres ocultar a los demas cuales son los motivos por los que haces las cosas?."
        QS(19) = "   Te gustaria aprender a pilotar un avion?."
        QS(20) = "   Alguna vez te hundes y lloras?."

        ' None of these texts contains a double quote. A question that needed one would have to
        ' write it as two quotes ("") inside the Visual Basic literal.
        QS(21) = "   Disfrutarias  trabajando en un proyecto que implicase bastante investigacion bibliografica?."
        QS(22) = "   Cuando eras nino, hacias lo que te decian inmediatamente y sin rechistar?."
        QS(23) = "   Tiendes normalmente a hacer las cosas impulsivamente?."
        QS(24) = "   Te gusta tener muchos compromisos sociales?."
        QS(25) = "   Has estado metido alguna vez como actor, en grupos de teatro amateur o en grupos musicales?."
        QS(26) = "   Encuentras dificil librarte de un vendedor que sea persistente y que te haga perder el tiempo?."
        QS(27) = "   Te dedicas a tu trabajo con implacable determinacion?."
        QS(28) = "   Te aterra la ignorancia que muestra tener la mayoria de la gente en asuntos politicos y sociales?."
        QS(29) = "   Haces a menudo comentarios sarcasticos y mordaces sobre otra gente?."
        QS(30) = "   Sientes que tienes poco de lo que estar orgulloso?."


        ' Three blank lines separate 30 from 31 instead of one. The spacing between groups varies
        ' through the method and never affects any assignment.
        QS(31) = "   Sientes que la vida a menudo te trata mal?."
        QS(32) = "   Te desconciertas facilmente en situaciones sociales?."
        QS(33) = "   Has sentido alguna vez estar poseido por espiritus diabolicos?."
        QS(34) = "   Te preocupa mucho cojer una enfermedad?."
        QS(35) = "   Piensa en ocasiones que has defraudado a tus padres por el tipo de vida que has llevado?."
        ' QS(36) starts with four spaces rather than three, so its stored text is indented one
        ' column further than its neighbours. Trimming it would change only that slot.
        QS(36) = "    Te sientes bien si tu casa esta desordenada?."
        QS(37) = "   Sueles tomar riesgos en tu vida?."
        QS(38) = "   Sueles hacer las cosas sin pensarlas?."
        QS(39) = "   Dejas a menudo las cosas para el ultimo momento?."
        QS(40) = "   Es mas importante para ti el amor que el exito?."

        ' Each assignment stands alone. Adding or removing a line affects one slot only, and a
        ' removed line leaves that slot holding whatever it held before this method ran.
        QS(41) = "   Te auto-invitarias a una fiesta?."
        QS(42) = "   Te dan miedo los bichos tales como los gusanos y las aranas?."
        QS(43) = "   Eres tan pensativo y reflexivo que tus amigos a veces te llaman sonador?."
        QS(44) = "   Hablas algunas veces sobre cosas que no conoces?."
        QS(45) = "   Cuando te despiertas por la manana, estas generalmente lleno de energia y preparado para el dia que te espera?."
        QS(46) = "   Eres mas distante y reservado que la mayoria de la gente?."
        QS(47) = "   Te subscribes a la filosofia de comer, beber y ser feliz, porque manana moriremos?."
        QS(48) = "   Si has recibido un mal servicio en un restaurante u hotel, prefieres dejarlo pasar a protestar?."
        QS(49) = "   Trabajas duro para conseguir un exito en vez de  sonar con ello?."
        QS(50) = "   Te molesta cuando supuestos expertos se equivocan en la  solucion de algun problema de tipo social?."



        ' The group for 51 to 60 follows three blank lines, but the indices continue directly from
        ' 50, so no slot between the groups is skipped.
        QS(51) = "   Hay veces en las que sientes ganas de empezar una pelea con alguien?."
        QS(52) = "   Eres timido y cohibido en situaciones sociales?."
        QS(53) = "   Sufres a menudo de soledad?."
        QS(54) = "   Es la vida a menudo una carga para ti?."
        QS(55) = "   Encuentras que las cosas estan cambiando tan rapido hoy en dia que es dificil conocer que reglas seguir?."
        QS(56) = "   Te sientes con frecuencia mareado?."
        QS(57) = "   Crees que has cometido pecados imperdonables?."
        QS(58) = "   Compruebas rutinariamente todas las luces, aparatos y grifos antes de irte a la cama?."
        QS(59) = "   Disfrutas conduciendo rapido?."
        QS(60) = "   Sueles hacer y decir cosas sin pararte a pensar?."

        ' Every slot number is a hard-coded literal and nothing computes an index. The pairing of
        ' number and text is therefore fixed when the code is compiled and does not depend on
        ' run-time data.
        QS(61) = "   A menudo te lleva mucho tiempo empezar las cosas?."
        QS(62) = "   Crees que ser honesto es siempre la mejor politica?."
        QS(63) = "   Te gustaria saltar en paracaidas?."
        QS(64) = "   Sientes curiosidad en saber como funcionan las maquinas y otros  aparatos mecanicos?."
        QS(65) = "   Tratas de encontrar motivos ocultos en las acciones de la otra gente?."
        QS(66) = "   Has recibido alguna vez alabanzas por algo que sabias que habia hecho otro?."
        QS(67) = "   Tiendes a pasar de una actividad a otra sin pausa para descansar?."
        QS(68) = "   Te gusta mezclarte en medio de mucha gente?."
        QS(69) = "   Eres propenso a la exageracion y a la lucubracion cuando relatas una historia a tus amigos?."
        ' QS(70) has a space before its final "?", as do QS(113), QS(172), QS(242) and QS(251).
        ' That space is stored as part of the text.
        QS(70) = "   Titubeas al preguntar a un extrano una direccion ?."


        ' Long questions still sit in one literal on one line. Visual Basic accepts long literals,
        ' so no concatenation or line continuation is needed to build them.
        QS(71) = "   Si te tuviste que presentar a algun examen en tus anos escolares, lo preparaste mucho?."
        QS(72) = "   Crees que seria una buena cosa que todo el mundo compartiera las mismas ideas y valores?."
        QS(73) = "   Te has sentido alguna vez tan enfadado que hubieras deseado matar a alguien?."
        QS(74) = "   En general te sientes bastante seguro de ti mismo?."
        QS(75) = "   Te vence a menudo la tristeza?."
        QS(76) = "   Te preocupas a menudo sobre cosas que no tienen realmente importacia?."
        QS(77) = "   Piensas a  menudo que tienes poca influencia sobre las cosas que te ocurren?."
        QS(78) = "   Padeces mucho de agotamiento nervioso?."
        QS(79) = "   Sientes a menudo como si hubieses hecho algo perverso, incluso aunque este sentimiento no este realmente justificado?."
        QS(80) = "   Estas obsesionado con cerrar cajones, ventanas, maletas, y otras cosas?."


        ' The double space in "de  feria" is kept. A search over QS for the same phrase with
        ' single spacing would not match this slot.
        QS(81) = "   Evitas subir a las atracciones de  feria?."
        ' This literal ends with a space after "?.", as do QS(104), QS(217), QS(243) and QS(258).
        ' The stored string is one character longer than its visible text.
        QS(82) = "   Prefieres las actividades que ocurren sin mas, a aquellas que se planean con antelacion?. "
        QS(83) = "   Sueles contestar la correspondencia inmmediatmente despues de haberla recibido?."
        QS(84) = "   Sientes compasion por los desvalidos?."
        QS(85) = "   Te gusta mucho la variedad y los cambios en tu vida?."
        QS(86) = "   Cuando eras un nino te gustaba jugar con pistolas?."
        QS(87) = "   Te paras con frecuencia para meditar sobre las cosas en general?."
        QS(88) = "   Has insistido alguna vez en seguir tu propio camino?."
        QS(89) = "   Te sientes muy feliz cuando te envuelves en  algun proyecto que suponga alguna accion rapida?."
        QS(90) = "   Estas relajado y seguro de ti mismo en compania de otra gente?."

        ' The group for 91 to 100 follows the tens pattern of the earlier groups. The grouping
        ' only helps a reader, since each line already names its own slot.
        QS(91) = "   Dirias que controlas bien tu caracter?."
        QS(92) = "   Prefieres dar ordenes a recibirlas?."
        QS(93) = "   Si te sorprendes haciendo el vago, tratas de hacer algo inmediatamente para coregirte?."
        QS(94) = "   Encuentras que es dificil parar una vez que estas envuelto en una fuerte discusion?."
        QS(95) = "   Eres generalmente capaz de evitar expresar tu irritacion?."
        QS(96) = "   Te inclinas a menudo a cuestionar tu valor como persona?."
        QS(97) = "   Tienes a menudo el sentimiento de que no eres parte de las cosas?."
        QS(98) = "   Sueles ponerte a temblar y a sudar si se te plantea una tarea dificil?."
        QS(99) = "   Tienes a veces el sentimiento de que otra gente te utiliza?."
        ' QS(100) completes the first hundred. Once this line runs, slots 1 through 100 all hold
        ' Spanish text, because every index in that range has appeared exactly once.
        QS(100) = "   Sueles tener palpitaciones?."

        ' QS(102) is one of the longest texts here. The method places no limit on length, so a
        ' long question is stored whole.
        QS(101) = "   Recuerdas a menudo en lo mal que has tratado a la gente en el pasado?."
        QS(102) = "   Te preocupas por tener en la despensa alimentos imperecederos, como latas,etc., previendo un caso de mergencia o escasez?."
        QS(103) = "   Llevas siempre puesto el cinturon de seguridad cuando viajas en coche?."
        QS(104) = "   En general, hablas antes de pensar  las cosas?. "
        QS(105) = "   Tienes a veces la tendencia a ser inconsciente y poco metodico en tu trabajo?."
        QS(106) = "   Dices normalmente la verdad incluso aunque salieses mejor mintiendo?."
        QS(107) = "   Te atrae practicar el submarinismo?."
        QS(108) = "   Disfrutas viendo deportes de competicion fisica tales como boxeo y futbol?."
        QS(109) = "   Te aburren los museos de arqueologia y de historia clasica?."
        QS(110) = "   Hay  ocasiones en la que en vez de ayudar a los demas, te has preocupado mas por ti mismo?"

        ' Slots 111 through 120 continue the sequence with no gaps, so QS(111) follows directly on
        ' QS(110) from the group above.
        QS(111) = "   Te mueves generalmente a paso lento?."
        QS(112) = "   Eres hablador cuando estas con un grupo de gente?."
        QS(113) = "   Eres de los ultimos en terminar de aplaudir en conciertos y representaciones ?."
        QS(114) = "   Expresas tus opiniones con convinccion?."
        QS(115) = "   Tratas de hacer las cosas inmediatamente, antes que dejarlas para mas tarde?."
        QS(116) = "   Eres firme e intransigente en tus discusiones?."
        QS(117) = "   Sueles culpar a las otras personas cuando algo va mal?."
        ' The commas inside QS(118) are ordinary characters within the quotes. They do not split
        ' the literal into separate values.
        QS(118) = "   Tienes tendencia a sentirte socialmente inferior a la gente con la que te reunes incluso aunque, objetivamente hablando, no estes fuera de lugar?."
        QS(119) = "   Te parece que las otras personas siempre tienen suerte y buenas oportunidades?."
        QS(120) = "   Eres  generalmente tranquilo y no te preocupas con facilidad?."


        ' Two blank lines open the group for 121 to 130, which is written in ascending order like
        ' the groups before it.
        QS(121) = "   Te sientes a menudo victima de fuerzas externas que no puedes controlar?."
        QS(122) = "   Tienes alguna vez tics en  la cara, cabeza  u hombros?."
        QS(123) = "   Sientes que a menudo la gente te desaprueba?."
        QS(124) = "   La suciedad te disgusta y horroriza  especialmente?."
        QS(125) = "   Cuando las adversarios estan en contra tuya, sigues pensando que merece la pena dar una oportunidad?."
        QS(126) = "   Te gusta planear cosas con bastante antelacion?."
        QS(127) = "   Te olvidas  a menudo de pequenas cosas que se supone que has hecho?."
        QS(128) = "   Crees que es necesario ir directo el grano?."
        QS(129) = "   Haces a veces cosas que implican un poco de riesgo solo por la sensacion que te proporcionan?."
        QS(130) = "   Te gusta tomar parte de actividades fisicas duras?."

        ' The parentheses in QS(132) are inside the quotes, so they are part of the question text
        ' and not part of any expression.
        QS(131) = "   Sueles filosofar sobre el proposito de la existencia humana?."
        QS(132) = "   Has robado alguna vez algo (como un simple boton o alfiler)que perteneciese a otro?."
        QS(133) = "   En el trabajo o en la diversion, encuentras  que a la otra gente le resulta dificil seguir tu ritmo?."
        QS(134) = "   Te gusta salir de marcha?."
        QS(135) = "   Sueles maldecir si te golpeas el dedo con un martillo o tropiezas con algo?."
        QS(136) = "   Siempre defiendes tus derechos?."
        QS(137) = "   Te esfuerzas mucho para superarte?."
        ' The method has no loop and no branch. Every call makes the same 264 assignments in the
        ' same order, whatever QS held before.
        QS(138) = "   Determinas casi toda tu conducta en relacion a una sola gran causa?."
        QS(139) = "   Solias permanecer al margen de las peleas cuando eras un nino?."
        QS(140) = "   Hay muchas cosas de ti mismo que te gustaria cambiar si pudieses?."


        ' This group runs from 141 to 151 and leaves out 148. Seven lines cover 141 to 147 and
        ' three cover 149 to 151, which gives ten lines for eleven indices, with 148 supplied
        ' further down.
        QS(141) = "   Te sientes a menudo deprimido cuando te levantas por las mananas?."
        QS(142) = "   Te preocupas innecesariamente sobre las cosas que pudieran pasar?."
        QS(143) = "   Lees los horoscopos con la esperanza de obtener una guia en tu vida?."
        ' This string contains the only non-ASCII letter in the set; every other question spells
        ' its Spanish without accents. The source file must be saved in an encoding that keeps
        ' this character, or the question will be displayed garbled.
        QS(144) = "   Te preocupas mucho de tu salud?."
        QS(145) = "   Tienes a menudo remordimientos de conciencia?."
        QS(146) = "   Pierdes mucho tiempo clasificando y ordenando tus papeles hasta estar seguro de saber donde esta todo?."
        QS(147) = "   Disfrutas tomando riesgos?."
        ' Index 148 is skipped here and filled further down, after 158. The set is still complete
        ' because each line writes only its own slot.
        QS(149) = "   Tienes alguna vez tendencia a desocuparte de tus cosas?."
        QS(150) = "   Sueles contar mentiras piadosas?."
        QS(151) = "   Consideras el alpinismo demasiado peligroso para ti como para considerarlo un deporte para practicar?."



        ' The group for 152 to 160 holds nine slots in order, plus the late write to 148 placed
        ' among them.
        QS(152) = "   Te divierte ir de tiendas?."
        QS(153) = "   Discutes frecuentemente las causas y posibles soluciones a los problemas politicos y sociales?."
        QS(154) = "   Cuando eras nino fuiste alguna vez descarado con tus padres?."
        QS(155) = "   Habitualmente te falta la energia y motivacion para hacer las cosas?."
        QS(156) = "   Te gusta estar en centro de las cosas, socialmente hablando?."
        QS(157) = "   Si alguien expresa una opinion con la que estas en desacuerdo, se lo dices inmediatamente?."
        QS(158) = "   Prefieres estar en la retaguardia antes que en primera linea?."
        ' This fills slot 148, which was passed over above. Moving the line back between 147 and
        ' 149 would not change the outcome, since only the index matters.
        QS(148) = "   Cuando quieres comprar algo caro, eres capaz de ahorrar pacientemente durante algun tiempo?."
        ' After the write to 148, numbering resumes at 159 and runs to 160, so this group still
        ' ends on a multiple of ten.
        QS(159) = "   Dedicas mucho esfuerzo a realizar alguna obra de tipo social?."
        QS(160) = "   Crees que a menudo es necesario usar la fuerza para llevar a cabo una idea?."


        ' From 161 onward the groups return to ten slots each, in ascending order, up to 230.
        QS(161) = "   Te has sentido alguna vez tan enfadado , que has roto o lanzado al suelo cosas?."
        QS(162) = "   Tienes sentimientos de inferioridad?."
        QS(163) = "   En general dirias que estas satisfecho con tu vida?."
        ' QS(164) ends with "?" and no closing period, unlike most of its neighbours.
        QS(164) = "   Te preocupan demasiado las experiencias vergonzosas?"
        QS(165) = "   Encuentras que es una perdida de tiempo planificar con antelacion las cosas, porque siempre hay algo que te hace cambiar de planes?."
        QS(166) = "   Te molesta con frecuencia una sensacion de picazon?."
        QS(167) = "   Te asaltan a menudo sentimientos de culpabilidad?."
        QS(168) = "   Te irritas facilmente si las cosas estan fuera de su lugar?."
        QS(169) = "   Te aseguras de nadar dentro del limite permitido en las playas?."
        QS(170) = "   Te ves a menudo en dificultades porque haces las cosas sin pensar?."

        ' QS(171) holds two doubled spaces, and both are stored exactly as written.
        QS(171) = "   Puedes honestamente decir que  respetas tus compromisos mejor  que la mayoria de la gente?."
        QS(172) = "   Te preocupas de tus propios intereses antes que preocuparte por  los de los demas ?."
        ' The number 150 in QS(173) is only part of the wording. The method stores it as text and
        ' does no arithmetic or unit conversion with it.
        QS(173) = "   Te gustaria conducir un coche de carreras a 150 millas por hora?."
        ' This literal contains an accented letter, the "í" in "películas", while its neighbours
        ' use only plain letters, so the encoding of the source file decides whether that
        ' character survives compilation. It also ends with "?" alone.
        QS(174) = "   Te gusta de escenas de la violencia y las torturan en las películas?"
        QS(175) = "   Estas a menudo tan perdido que  no te das cuenta de lo ocurre a tu alrededor?."
        QS(176) = "   Has hecho alguna vez trampas en algun juego?."
        QS(177) = "   Las otras personas te consideran como una persona animada?."
        QS(178) = "   Serias muy infeliz si no se te permitiera mantener numerosas relaciones sociales?."
        QS(179) = "   Eres dado a amenazar incluso aunque no tengas intencion de llevarlo a cabo?."
        QS(180) = "   Si trabajases en un comite tenderias aponerte al cargo de las cosas?."

        ' The method never reads QS back; it only writes. Because of this, the order of these
        ' lines never changes the final contents.
        QS(181) = "   Te sientes demasiado orgulloso de tu trabajo?."
        QS(182) = "   Tratas de convencer a otros en temas de religion, moralidad y politica?."
        QS(183) = "   Eres capaz de ser generalmemnte paciente incluso con los tontos?."
        QS(184) = "   Crees que es dificil hacer cosas para ganar la atencion y la aprobacion de los demas?."
        QS(185) = "   Pareces tener algo mas que mala suerte?."
        QS(186) = "   Estas en estado de tension y confusion cuando piensas en tus dificultades?."
        QS(187) = "   Sueles tener las ideas claras y propositos claros en la vida?."
        QS(188) = "   Tienes a menudo dificultades para respirar?."
        QS(189) = "   Esperas ser castigado por tus pecados?."
        QS(190) = "   Si se rompe tu rutina de irse a la cama te resulta dificil conciliar el sueno?."

        ' The group for 191 to 200 continues in order, and slot 200 completes the second hundred.
        QS(191) = "   Te atreves a hacer casi de todo solo para demostrar a los demas y a ti mismo que puedes?."
        QS(192) = "   Estarias de acuerdo en que planificar las cosas le quita emocion a la vida?."
        QS(193) = "   Te consideras una persona de confianza?."
        QS(194) = "   Has favorecido alguna vez a alguien  que no te gustaba solo porque podia ser un contacto util?."
        QS(195) = "   Prefieres evitar las atracciones de feria mas emocionantes?."
        QS(196) = "   Te gustan las historias de guerra?."
        QS(197) = "   Te embarga un sentimiento de excitacion y admiracion cuando visitas monumentos historicos?."
        QS(198) = "   Has culpado  a alguien alguna vez por hacer algo que tu sabias que era tu culpa?."
        QS(199) = "   Te encuentra normalmente lleno de energia y vigor?."
        QS(200) = "   Eres  normalmente capaz de dejar tus inhibiciones y pasartelo bien en una fiesta?."

        ' QS(205) ends with "?" alone again. The set mixes "?", "?." and "." endings, and each
        ' slot keeps the ending given here.
        QS(201) = "   Te alteras de tal modo que llegas a gesticular cuando hablas?."
        QS(202) = "   Piensas a veces que podrias ser mas asertivo?."
        QS(203) = "   Te describes como una persona ambiciosa?."
        QS(204) = "   Una vez que te has hecho una idea sobre algo, mantienes tu decision cualquiera que sean sus consecuencias?."
        QS(205) = "   Cuando te enfadas mucho haces muchos gestos como dar patadas a las cosas?"
        QS(206) = "   Eres a menudo reticente con otra gente porque piensas que no les gustaras?."
        QS(207) = "   Hace mucho tiempo que no te sientes realmente feliz y preparado para hacer cosas?."
        QS(208) = "   Sientes alguna vez que tienes tantas dificultades que no te es posible sobrellevarlas?."
        QS(209) = "   Haces la mayoria de las cosas para agradar a los demas?."
        QS(210) = "   Eres considerado como una persona enfermiza?."

        ' The group for 211 to 220 has no gaps. Since every index is a literal, moving a question
        ' to a new number means editing that number by hand.
        QS(211) = "   Te disgustan en ocasiones tus propios deseos y fantasias?."
        QS(212) = "   Llevas un serio  control del dinero que gastas?."
        QS(213) = "   Tienes siempre cuidado en declarar todo en la aduna cuando viajas al extranjero?."
        QS(214) = "   Sueles pensar cuidadosamente las cosas antes de tomar una decision?."
        QS(215) = "   Si encontrases algo de valor en la calle, se lo darias a la policia?."
        QS(216) = "   Has enido alguna qie herir a algien para obtener lo que deseabas?."
        QS(217) = "   Te gusta mezclarte con gente salvaje e impredecible?. "
        QS(218) = "   Disfrutas leyendo historias romanticas?."
        QS(219) = "   Si vas a ver una pelicula o una obra de teatro, te gusta despues pensar sobre ella durante un tiempo?."
        QS(220) = "   Te has adelantado alguna vez a alguien?."

        ' The group for 221 to 230 begins here, and the assignments continue past it up to slot
        ' 264.
        QS(221) = "   Te gusta tener muchas cosas que hacer todo el tiempo?."
        QS(222) = "   Disfrutas entreteniendo a la gente?."
        ' This is the highest slot written. A new question needs index 265 or above, and QS has to
        ' be large enough to hold it.
        QS(223) = "   Si estas viendo una pelicula o una obra comica te ries mas alto que  la  mayoria de la gente que esta alredor de ti?."
        ' At this point slots 1 through 224 are all written, including 148, which was assigned
        ' after 158.
        QS(224) = "   Sueles tomar tu las decisiones cuando estas con un grupo de gente?."
        QS(225) = "   Son los logros unos de tus valores primarios?."
        QS(226) = "   Tienes las ideas muy claras en relacion que esta bien y que mal?."
        QS(227) = "   Cuando te enfadas con alguien llegas a gritarle y a insultarle?."
        QS(228) = "   Estas satisfecho con tu apariencia?."
        QS(229) = "   Te  parecen las cosas desesperadas a menudo?."
        QS(230) = "   Estas ansioso por alguien o por algo la mayor parte del tiempo?."

        ' This group is longer than ten. It covers 231 through 242, twelve slots, before the next
        ' blank line.
        QS(231) = "   Te resulta dificil afrontar la vida?."
        QS(232) = "   Sientes a menudo un nudo en la garganta?."
        QS(233) = "   Pasas mucho tiempo recordando cosas que han pasado y deseando haber sido mas responsable?."
        QS(234) = "   Te  trastornas mucho si tus habitos diarios se perturban por eventos imprevistos?."
        QS(235) = "   Prefiririas un trabajo que suponga cambio, viajar, y variedad, incluso aunque sez ariesgado e inseguro?."
        QS(236) = "   Te involucras tanto en ideas nuevas y emocionantes que nunca piensas en los posibles tropiezos?."
        QS(237) = "   Te has hecho el enfermo alguna vez para evitar alguna responsabilidad indeseada?."
        QS(238) = "   A veces utilizas conscientemente el halago para conseguir lo que quieres?."
        QS(239) = "   Si te ofrecieran dar una vuelta alredor de la luna en una nave espacial, aceptarias?."
        QS(240) = "   Tienes algo de miedo a la oscuridad?."
        QS(241) = "   Disfrutas planteandote cuastiones profundas y filosoficas?."
        ' QS(242) is the last slot of the twelve-slot group, and 243 begins the next one.
        QS(242) = "   Eres a veces un poco fanfarron ?."

        ' QS(243) ends with a space after "?.", and that space is stored as part of the text.
        QS(243) = "   Te sientes a menudo rebosante de energia?. "
        QS(244) = "   Te gusta contar chistes e historias a tu grupo de amigos?."
        QS(245) = "   Te sientes tan atrapado por la musica, que dejas llevar y bailas?."
        QS(246) = "   Si alguien se colase delante de ti en una cola, harias algo al respeto?."
        QS(247) = "   Es extremadamente  importante para ti estar en el mundo?"
        ' QS(248) ends with a period and no question mark, unlike the question-mark endings around
        ' it.
        QS(248) = "   Encuentras que tu propio modo de afrontar un problema siempre es a largo plazo lo mejor."
        QS(249) = "   Si alguien te fastidia sueles decirles lo que piensa con terminos claros?."
        QS(250) = "   Piensas alguna vez en ti como un fracaso?."
        QS(251) = "   Te sientes a menudo hundido ?."
        QS(252) = "   Eres una persona nerviosa?."

        ' The group for 253 to 262 holds ten slots. The two slots left, 263 and 264, follow as a
        ' short final group.
        QS(253) = "   Tienes a menudo el sentimiento de que no vale la pena intentar nada en la vida?."
        QS(254) = "   Tienes momentos  de frio o calor?."
        QS(255) = "   Si tienes un accidente, asumes que es por algo que has hecho?."
        QS(256) = "   Te sientes a veces forzado a lavarte las manos incluso cuando sabes que estan perfectamente limpias?."
        QS(257) = "   Te molesta la gente que conduce con precaucion?."
        ' Calling the method twice gives the same result as calling it once, since each slot
        ' simply receives the same literal again.
        QS(258) = "   Crees que lo pasaras mejor si no planificas con antelacion tus salidas?. "
        QS(259) = "   Si tu dices que haras algo, siempre mantienes tu promesa a pesar de los inconvenientes que traiga hacerlo?."
        QS(260) = "   Puedes despreciar facilmente los sentimientos de otras personas para tratar de ser mas duro con ellos?."
        QS(261) = "   Te divierten las peliculas de miedo como Dracula y Frankenstein?."
        QS(262) = "   Lorarias si ves una pelicula triste?."

        ' The last group holds only 263 and 264, and 264 is the highest index this method writes.
        QS(263) = "   Pasas a menudo una tarde leyendo un libro?."
        ' A question added after this one needs index 265 or above. The method writes nothing to
        ' slot 0.
        QS(264) = "   Alguna vez has roto o perdido algo que perteneciese a otro?."
    End Sub

End Module
