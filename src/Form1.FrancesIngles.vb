' Switches the interface between languages and gates the main menu behind an administrator or user
' code. idioma2 and idioma1 assign French and English captions to this form and to many other
' forms reached through their Visual Basic default instances. The Spanish menu handler records
' language 0 in settings and in an encrypted file before calling idioma0. Button3_Click_3 compares
' the entered code with the stored administrator code (pass_Ad) or user code (pass_usu), chosen by
' Rb1, and enables a full or reduced set of menus; Button5_Click locks them again.
' CambiarCodigosToolStripMenuItem_Click and Button4_Click edit the administrator code, and the
' pass_Ad and pass_usu boxes must hold the current codes before any login is attempted.
Imports MySql.Data.MySqlClient
Partial Public Class Form1
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Applies French captions, first to this form's menus, panels and help labels, then to each
    ''' other form in turn. Every block has the same shape: take the form's default instance,
    ''' overwrite its captions, and drop the local reference. A control that is not named here keeps
    ''' whatever caption it already had.
    ''' </summary>
    Private Sub idioma2()
       
        Me.ArchivoToolStripMenuItem.Text = "Fichier"
        Me.MinimizarToolStripMenuItem.Text = " Réduire à Icon "
        Me.USUARIOSToolStripMenuItem.Text = "Utilisateurs "
        Me.AltaDeUsuarioToolStripMenuItem.Text = " Nouvel utilisateur "
        Me.ListadoDeUSUARIOSToolStripMenuItem.Text = " Liste des utilisateurs "
        Me.RegistrarIncidenciaToolStripMenuItem.Text = " Ajouter un effet "
        Me.DepartamentosToolStripMenuItem.Text = " Entreprises "
        Me.DepartametosToolStripMenuItem.Text = " Entreprises "
        Me.SECCIONESToolStripMenuItem.Text = "Sections"
        Me.FICHAJESToolStripMenuItem.Text = " Transferts "
        Me.ListadoDeFichaesToolStripMenuItem.Text = " Liste des transferts "
        Me.BaseDeDatosToolStripMenuItem.Text = " Base de données "
        Me.CrearBaseDeDatosToolStripMenuItem.Text = " Créer la base de données "
        Me.ElimiarBaseDeDatosToolStripMenuItem.Text = " Supprimer la base de données "
        Me.AcercaDeDCPRetailToolStripMenuItem1.Text = " Propos SISFI "
        Me.AyudaToolStripMenuItem.Text = " Aide "
        Me.RegistrarDCPRetailToolStripMenuItem.Text = " S'inscrire SISFI "
        Me.IdiomaToolStripMenuItem.Text = "Langue"
        Me.EspañolToolStripMenuItem.Text = " espagnol "
        Me.InglesToolStripMenuItem.Text = " Anglais "
       
        Me.SeleccionEmpresaEstablecimientoToolStripMenuItem.Text = "Select Société / section"
       
        Me.CategoriasCatalogoToolStripMenuItem.Text = "Catégories de catalogue"
        Me.ArticulosCatalogoToolStripMenuItem.Text = "éléments du catalogue"
        Me.DiseñoTarjetaClientesToolStripMenuItem.Text = "Conception de la carte du client"
        ' These groups make up the code panels on this form: GroupBox3 sets the administrator
        ' code, GroupBox8 sets the user code and GroupBox2 is the login box used by
        ' Button3_Click_3.
        Me.GroupBox3.Text = " Définir un administrateur de code "
        Me.Label3.Text = "Version"
        Me.Label4.Text = " Administrateur Code"
        Me.Label6.Text = " Repeat"
        Me.GroupBox8.Text = " Définir un code utilisateur"

        Me.Label5.Text = " ID de l'utilisateur "
        Me.Label7.Text = " Repeat"

        Me.Button4.Text = " Sauvegarder "
        Me.Button2.Text = " Sauvegarder "
        Me.GroupBox2.Text = "ID"
        Me.Rb1.Text = "Administrateur"
        Me.Rb2.Text = "Utilisateur"
        Me.Button3.Text = "Identifier "
        Me.Button5.Text = "Changer d'utilisateur"

        Me.Label27.Text = " Assistance technique / mises à jour "
        Me.Label24.Text = "Status"
        Me.Label25.Text = " Valable jusqu'au "
        Me.Label28.Text = " Version Autorisé "
        Me.Label26.Text = " Commentaires "
        Me.Label23.Text = " Mise à jour disponible "
        Me.Label22.Text = " Cliquez ici pour plus d'informations "

        ' vbNewLine splits the help message into four separate lines inside the single label.
        Me.ayu.Text = " Besoin d'aide pour tester ou installer l'application ? " & vbNewLine & " Appelez-nous et nous vous aidons sans compromis . " & vbNewLine & " soporte@velnenix.com " & vbNewLine & " du lundi au vendredi de 9h à 14h . "
        Me.CheckBox4.Text = "Ne pas me montrer plus "
        Me.GroupBox5.Text = "Aide en ligne "
        Me.Button16.Text = " site officiel Sisfi . NET "
        Me.GroupBox9.Text = " Aides à lancer "
        Me.Label29.Text = " Après la création de la base de données ( base de données ) - . > ( Type de connexion ) "
        Me.Label30.Text = " 1 Bâtir une entreprise "
        Me.Label31.Text = " Allez dans le menu 'Business' et en créer un nouveau . "
        Me.Label33.Text = " 2 º Créer un établissement . "
        Me.Label32.Text = " Allez dans le menu 'Business' - > 'Propriétés' et créer un remplir les champs obligatoires .. "
        Me.Label35.Text = "Sélectionnez au 3 establecimineto possède le PC . "
        Me.Label34.Text = " Allez dans le menu 'Paramètres' - > 'société Seleccion / établissement'. "
        Me.Label37.Text = " 4 º Créer un client . "
        Me.Label36.Text = " Allez dans le menu 'Clients' et remplissez les données dont vous avez besoin . "
        Me.Label38.Text = " Maintenant, essayez le programme et le reste de ses caractéristiques Si vous avez des questions s'il vous plaît contactez-nous : .. Soporte@velnenix.com "
        Me.CheckBox1.Text = "Ne pas me montrer plus "
        ' Reading altausuario gives the project's default instance of that form, and Visual Basic
        ' creates it on first access. The captions therefore stay on the same instance that the
        ' rest of the program shows.
        Dim altau As altausuario

        altau = altausuario

        altau.Label1.Text = "Codigo"
        altau.Label2.Text = "Nom"
        altau.Label3.Text = "Prenom"
        altau.Label4.Text = "Téléphone"
        altau.Label5.Text = "Date"


        altau.Label7.Text = "Année de naissance"
        altau.Label8.Text = "Profession"
        altau.Label9.Text = "Informations complementaries"
        altau.CheckBox1.Text = "Active"

        altau.Button2.Text = "Sauvegarder les données utilisateur"
        altau.Button3.Text = "Annuler"

        ' Only the local reference is cleared. The default form instance and the captions just
        ' written remain in place.
        altau = Nothing

        Dim lusu As listusu
        lusu = listusu
        lusu.Label1.Text = "Code"
        lusu.Label2.Text = "Nom"
        lusu.Label3.Text = "Last Name"
        lusu.Label4.Text = "Téléphone"
        lusu.Label5.Text = "Date"


        lusu.Label7.Text = "Année de naissance"
        lusu.Label8.Text = "Profession"
        lusu.Label9.Text = "Informations complementaries"
        lusu.Activo.Text = "Active"

        lusu.modi.Text = "Modifier l'utilisateur"
        lusu.guar.Text = "Sauvegarder les données utilisateur"

        lusu.Button1.Text = "Annuler"

        lusu = Nothing

        Dim l As listfich
        l = listfich
        l.Text = "Annonce SIGNATURES"
        l.Label1.Text = "Affichage des SIGNATURES"

        l.Label2.Text = "De"
        l.Label3.Text = "Up"

        l.Button1.Text = "Rechercher"
        l.Button2.Text = "Exporter vers Excel"
        l = Nothing

        Dim f As fichemp
        f = fichemp

        f.Text = "Liste des SIGNATURES appariées"
        f.Label1.Text = "Affichage des SIGNATURES"
        f.Label2.Text = "De"
        f.Label3.Text = "Up"
        f.Button1.Text = "Rechercher"
        f.Button2.Text = "Exporter vers Excel"

        f.thoras.Text = "heures totales travaillées"
        f.tretraso.Text = "Total des heures heures perdues"
        f.tanticipo.Text = "Total des heures ajoutées à l'annexe"

        f = Nothing


        Dim e As empleact
        e = empleact

        e.Label1.Text = "Employés au travail actuellement"
        e.Label2.Text = "Employés absents actuellement"

        e.Button1.Text = "Actualiser"
        e.Button2.Text = "Fermer"

        e = Nothing

        ' CrearBD is labelled again further down through CrBD, so its caption and Button1 text end
        ' up with the values from that later block.
        Dim c As CrearBD
        c = CrearBD
        c.Text = "Créer la base de données"
        c.Label1.Text = "Control"
        c.Button1.Text = "Créer DB"

        c = Nothing

        Dim a As acercade
        a = acercade
        a.Label8.Text = "SISFI Series No."
        a.Label6.Text = "Tous les droits d'auteur © 2014 par VelneNix biométrie"
        a.Button1.Text = "Fermer"


        a = Nothing


        ' The tray icon's balloon title and text are set here together with the restore menu item.
        Me.RestaurarDCPRetailToolStripMenuItem.Text = "Restaurer / Masquer SISFI"
        Me.NotifyIcon1.BalloonTipText = "Double-cliquez sur l'icône pour restaurer SISFI"
        Me.NotifyIcon1.BalloonTipTitle = "SISFI a été réduite au minimum"

        Dim act As Actualizacion
        act = Actualizacion
        act.Text = "Mise à jour"
        act.Label1.Text = "Mise à jour disponible Détails» "
        act.Label2.Text = "Logiciel"
        act.Label3.Text = "Version:"
        act.Label4.Text = "Dernière mise à jour"
        act.Label5.Text = "Améliorations version"
        act.Label6.Text = "S'il vous plaît noter que si vous avez contracté l'assistance technique et les mises à jour en ligne, vous ne devriez pas mettre à jour votre logiciel."
        act.Button1.Text = "Télécharger et Installer Update"
        act.Button2.Text = "Annuler"
        act.Label7.Text = "Le téléchargement, s'il vous plaît attendre" & vbNewLine & "Cela peut prendre plusieurs minutes ..."


        act = Nothing
      
        Dim altP As alta_pais


        altP = alta_pais
        altP.Text = "New Country"
        altP.label1.Text = "Pays"
        altP.Label4.Text = "Nom Pays"

        altP.Button5.Text = "Sauvegarder"
        altP.Button6.Text = "Fermer"

        altP = Nothing

        Dim ALT_PRV As ALTA_PROVINCIA
        ALT_PRV = ALTA_PROVINCIA
        ALT_PRV.Text = "Nouveau Province"
        ALT_PRV.label1.Text = "code de l'État"
        ALT_PRV.Label4.Text = "Nom Etat"
        ALT_PRV.Label11.Text = "Pays"
        ALT_PRV.Label10.Text = "Pays"

        ALT_PRV.Button5.Text = "Sauvegarder"
        ALT_PRV.Button6.Text = "Fermer"

        ALT_PRV = Nothing

        ' This is a second pass over the same altausuario instance. Because it runs after the
        ' first block, its values for CheckBox1, Button2 and Button3 replace the earlier ones, and
        ' it also labels the address, sex and card fields.
        altau = altausuario
        altau.Label20.Text = "Pays"
        altau.Label19.Text = "Pays"
        altau.Label22.Text = "Province Code"
        altau.Label21.Text = "Province"

        altau.Label16.Text = "Lie de residence"
        altau.Label17.Text = "Zip"
        altau.Label13.Text = "Adresse"
        altau.Label12.Text = "Sex"

        altau.Label23.Text = "Année / Mois / Jour"
        altau.CheckBox1.Text = "Active"
        altau.CheckBox2.Text = "Client points précédents"
        altau.RadioButton1.Text = "Homme"
        altau.RadioButton2.Text = "Femme"
        altau.Button2.Text = "Sauvegarder la clientèle"
        altau.Button1.Text = "Imprimer la carte"
        altau.Button3.Text = "Fermer"
        altau.Label14.Text = "Numéro de la carte"

        altau = Nothing

        Dim canp As Canjeo_PUNTOS

        canp = Canjeo_PUNTOS
        canp.Text = "Points de changement"
        canp.Label20.Text = "ID membre"
        canp.Label21.Text = "ID client"
        canp.Label17.Text = "Numéro de la carte"
        canp.Label11.Text = "Nom"
        canp.Label15.Text = "Nom"
        canp.Label1.Text = "Catégorie"
        canp.Label13.Text = "Statuts"
        canp.Label2.Text = "Lecteur de cartes col client par et puis retirez-le ..."
        canp.Label12.Text = "Points"

        canp.GroupBox1.Text = "Keys"
        canp.Label5.Text = "Unités"
        canp.Label6.Text = "coût total d'articles"
        canp.Label9.Text = "Points disponibles"
        canp.Label10.Text = "points restants"
        canp.Button16.Text = "Réussir le changement"
        canp.Button1.Text = "Fermer"


        canp = Nothing

        ' This block replaces the caption and Button1 text given to CrearBD earlier in this method
        ' and adds the password and help labels.
        Dim CrBD As CrearBD
        CrBD = CrearBD
        CrBD.Text = "Créer la base de données"
        CrBD.Label4.Text = "Mot de passe"
        CrBD.Label6.Text = "Confirmer mot de passe"
        CrBD.Button1.Text = "Créer la base de données"
        CrBD.GroupBox1.Text = "Aide"
        CrBD.Label8.Text = "Entrez un mot de passe deux fois et cliquez sur« Créer la base de données "


        CrBD = Nothing


        Dim dn As DNI_desco
        dn = DNI_desco
        dn.Text = "Inconnu ID"
        dn.Label1.Text = "L'ID que vous avez entré est inconnu"
        dn.Label2.Text = "Voulez-vous faire créer un nouveau client?"
        dn.Button1.Text = "Oui"
        dn.Button2.Text = "No"
        dn = Nothing

        Dim est As establecimientos
        est = establecimientos
        est.Text = " Établissements "
        est.Label1.Text = "Société"
        est.Label7.Text = " établissement Code"
        est.Label3.Text = " nom "
        est.Label2.Text = " Lieu de la création "
        est.Label8.Text = " Montant à consommer pour obtenir un point "
        est.Button1.Text = " Ajouter "
        est.GroupBox1.Text = " Aide "
        est.Label12.Text = " Montant à consommer pour obtenir un point . "
        est.Label11.Text = " De quelques euros ici définies doivent consommer le client pour obtenir 1 point . Cette valeur peut être définie pour chaque propriété . "
        est.Label6.Text = "Société"
        est.Label5.Text = " établissement Code"
        est.Label4.Text = " nom "
        est.Label10.Text = " Lieu de la création "
        est.Label9.Text = " Montant à consommer pour obtenir un point "
        est.guarsec.Text = " Enregistrer les modifications"
        est.Button2.Text = "Fermer"


        est = Nothing

        Dim int As intro_puntos

        int = intro_puntos
        int.Label14.Text = "Nom:"
        int.Label20.Text = "ID membre"
        int.Label2.Text = "ID de l'utilisateur"
        int.Label4.Text = "carte d'identité"
        int.Label15.Text = "Nom"
        int.Label3.Text = "Points"
        int.Label5.Text = "Entrez le montant de l'achat et soulevez la carte"
        int.Button15.Text = "Points de commutation"
        int.Button16.Text = "Fermer"

        int = Nothing

        ' listfich is relabelled a second time. Its caption, Label1 to Label3 and both buttons
        ' take these later values, and the filter labels and the close button are added.
        Dim l2 As listfich
        l2 = listfich
        l2.Text = "Liste des mouvements"
        l2.Label1.Text = "Afficher les mouvements"
        l2.Label2.Text = "partir de la date"
        l2.Label3.Text = "up to date"
        l2.Label4.Text = "Filtre (nom ou prénom)"
        l2.Label5.Text = "Filtre (société ID)"
        l2.Label6.Text = "Filtre (réglage ID)"


        l2.Label7.Text = "Laissez vide pour« tous »."
        l2.Button2.Text = "Exporter vers Excel"
        l2.Button1.Text = "Rechercher"
        l2.Button3.Text = "Fermer"
        l2 = Nothing

        ' This is a second pass over listusu. Label13 is assigned twice in this block, so the last
        ' assignment, the card number caption, is the text that remains.
        Dim lus As listusu
        lus = listusu

        lus.Text = "Liste des clients"
        lus.Label1.Text = "Code"
        lus.Label2.Text = "Nom"
        lus.Label3.Text = "Prenom"
        lus.Label4.Text = "Téléphone"
        lus.Label5.Text = "Date"
        lus.Label6.Text = "Email"
        lus.Label15.Text = "DNI"
        lus.Label22.Text = "Adresse"
        lus.Label8.Text = "Profession"
        lus.Label13.Text = "carte d'identité"
        lus.Label7.Text = "Date de naissance"
        lus.Label12.Text = "Sex"
        lus.RadioButton1.Text = "Homme"
        lus.RadioButton2.Text = "Femme"

        lus.Button5.Text = "Exporter"
        lus.modi.Text = "Modifier"
        lus.guar.Text = "Sauvegarder"

        lus.Button2.Text = "Supprimer la clientèle"
        lus.Button4.Text = "Rechercher"
        lus.Button1.Text = "Fermer"
        lus.Button3.Text = "Imprimer"
        lus.Label13.Text = "Numéro de la carte"


        lus = Nothing

        ' This block labels the registration form. The two Label3 lines are joined by vbNewLine so
        ' that they show as two lines.
        Dim reg As registro
        reg = registro


        reg.Label13.Text = "Système de fidélisation Velnenix. NET"
        reg.Label12.Text = "Version"
        reg.Label10.Text = "SISFI encore n'a pas été activé"
        reg.Label3.Text = "doit contacter" & vbNewLine & "pour le nombre VelneNix série"
        reg.Label7.Text = "Enregistré à: (Obligatoire)"
        reg.Label5.Text = "Nombre de Machine"
        reg.Label6.Text = "Numéro de série"
        reg.Label4.Text = "Email (Obligatoire)"
        reg.Button3.Text = "Essai"
        reg.Button1.Text = "Activer"
        reg.Button2.Text = "Exit"
        reg.Label1.Text = "Tous les droits d'auteur © 2014 par VelneNix biométrie"
        reg = Nothing


        Dim sel As select_establecimiento

        sel = select_establecimiento
        sel.Text = "Select Société / Création"
        sel.Label1.Text = "Société"


        sel.Label3.Text = "Création"
        sel.Button3.Text = "Confirmez le mot de passe"


        sel.Label2.Text = "Création"
        sel.Button1.Text = "Select"
        sel.Button2.Text = "Annuler"


        sel = Nothing


        Dim us_desc As TARj_DESCO
        us_desc = TARj_DESCO
        us_desc.Text = "détecté carte inconnue"
        us_desc.Label1.Text = "détecté une carte inconnue ..."

        us_desc.Label2.Text = "Voulez-vous créer un nouveau client?"
        us_desc.Button1.Text = "Oui"
        us_desc.Button2.Text = "No"
        us_desc.Label3.Text = "Raise la carte inconnu s'il vous plaît ..."
        us_desc = Nothing

        ' This block labels the connection settings form, including the help texts for server
        ' choice, keyboard-emulating readers, ticket printing and point rounding. Label7 is built
        ' from three sentences separated by vbNewLine.
        Dim tp As tip_cone
        tp = tip_cone
        tp.Text = "Type de connexion"
        tp.RadioButton1.Text = "Velnenix Server» "
        tp.RadioButton2.Text = "propre serveur local ou"
        tp.GroupBox1.Text = "Connexion de données"
        tp.Label2.Text = "Serveur"
        tp.Label3.Text = "Utilisateur"
        tp.Label4.Text = "Mot de passe"
        tp.Button1.Text = "Enregistrer les modifications"
        tp.Label5.Text = "Si vous êtes un serveur web doit être créée manuellement"
        tp.Label1.Text = "une base de données appelée« velnenix_SISFI_NET "
        tp.Button2.Text = "Créer la base de données"
        tp.CheckBox1.Text = "Pas automatique (Utiliser le clavier du lecteur émulateur)"
        tp.CheckBox2.Text = "Imprimer Ticket"
        tp.Button3.Text = "Sélectionner imprimante"
        tp.Label6.Text = "Version"
        tp.CheckBox3.Text = "Pas de tour dans l'attribution des points"

        tp.GroupBox2.Text = " Aide "
        tp.Label12.Text = "Serveur"
        tp.Label11.Text = " Si vous étiez de se connecter localement à un serveur web ou choisir son 'propre serveur ou local' . Sélectionnez Velnenix 'Serveur de Velnenix que si la demande expresse . "
        tp.Label8.Text = "Connexion"
        tp.Label7.Text = " En travaillant avec un serveur local ou entrez propre connexion de données , si votre connexion est serveur local est ' localhost ' et ' root' , le mot de passe est celui que vous avez entré deux fois dans l'installation MySql ( étape 1 installation ) . " & vbNewLine & " Cliquez sur 'Enregistrer les modifications' puis cliquez sur 'Créer la base de données' . " & vbNewLine & " une nouvelle fenêtre s'ouvre pour créer la base de données . "
        tp.Label10.Text = "Aucun automatique "
        tp.Label9.Text = " Si vous utilisez des lecteurs de l'émulateur de clavier (type de code-barres , bande magnétique , proximité, etc ), sélectionnez cette option et vous aurez une fenêtre qui peut être placé n'importe où . Cliquez sur le bouton 'Lire carte' de cette fenêtre peut lire une carte à la clientèle en tout temps » ."
        tp.Label14.Text = " Imprimer Ticket"

        tp.Label13.Text = " Si vous voulez un billet pour les mouvements des points avec chaque opération d'impression , sélectionnez votre imprimante et sélectionner l'option. "
        tp.Label16.Text = " Pas de tour dans l'attribution des points "
        tp.Label15.Text = " Si vous activez cette option et, par exemple , vous spécifiez que € 10 Panier assigne un point , un point n'est pas alloué jusqu'à atteindre 10 € en achat . Autrement permettre au client de faire un Acheter euros recevrait 8 ou 9 points ou rendondeo proximité "

        tp = Nothing


        ' Only the reader button on this pop-up window receives a caption.
        Dim de As Ventana_emergente
        de = Ventana_emergente

        de.Button1.Text = "Lire carte"
        de = Nothing
    End Sub
    ''' <summary>
    ''' Applies English captions. It covers fewer forms than idioma2 (it also labels inicio, which
    ''' idioma2 does not). After switching from French, any control that idioma2 set and this method
    ''' does not keeps its French text.
    ''' </summary>
    Private Sub idioma1()



    

        Me.ArchivoToolStripMenuItem.Text = "Files"
        Me.MinimizarToolStripMenuItem.Text = "Minimize to Icon"
        Me.USUARIOSToolStripMenuItem.Text = "Users"
        Me.AltaDeUsuarioToolStripMenuItem.Text = "New User"
        Me.ListadoDeUSUARIOSToolStripMenuItem.Text = "User List"
        Me.RegistrarIncidenciaToolStripMenuItem.Text = "Add User Incidence"
        Me.DepartamentosToolStripMenuItem.Text = "Departments"
        Me.DepartametosToolStripMenuItem.Text = "Departments"
        Me.SECCIONESToolStripMenuItem.Text = "Sections"
        Me.FICHAJESToolStripMenuItem.Text = "Check in List"
        Me.ListadoDeFichaesToolStripMenuItem.Text = "Users Check in List"
        Me.BaseDeDatosToolStripMenuItem.Text = "Database"
        Me.CrearBaseDeDatosToolStripMenuItem.Text = "Build the Database"
        Me.ElimiarBaseDeDatosToolStripMenuItem.Text = "Delete the Database"
        Me.AcercaDeDCPRetailToolStripMenuItem1.Text = "About SISFI"
        Me.AyudaToolStripMenuItem.Text = "Help"
        Me.RegistrarDCPRetailToolStripMenuItem.Text = "Register SISFI"
        Me.IdiomaToolStripMenuItem.Text = "Languaje"
        Me.EspañolToolStripMenuItem.Text = "Spanish"
        Me.InglesToolStripMenuItem.Text = "English"

      
        Dim altau As altausuario
        altau = altausuario
        altau.Label1.Text = "User Code"
        altau.Label2.Text = "User Name"
        altau.Label3.Text = "last name"
        altau.Label4.Text = "Telephone"
        altau.Label5.Text = "Date From"

        altau.Label7.Text = "Birth year"
        altau.Label8.Text = "Position"
        altau.Label9.Text = "Extra Information"
        altau.CheckBox1.Text = "Active"

        altau.Button2.Text = "Save User"
        altau.Button3.Text = "Cancel"

        altau = Nothing

        Dim lusu As listusu
        lusu = listusu

        lusu.Label1.Text = "User Code"
        lusu.Label2.Text = "User Name"
        lusu.Label3.Text = "last name"
        lusu.Label4.Text = "Telephone"
        lusu.Label5.Text = "Date From"

        lusu.Label7.Text = "Birth year"
        lusu.Label8.Text = "Position"
        lusu.Label9.Text = "Extra Information"
        lusu.Activo.Text = "Active"


        lusu.Button1.Text = "Take Fingerprint"
        lusu.modi.Text = "Modify User"
        lusu.guar.Text = "Save User"

        lusu.Button1.Text = "Cancel"

        lusu = Nothing

        Dim l As listfich
        l = listfich
        l.Text = "Users Check in List"
        l.Label1.Text = "Show Check in of"
        l.Label2.Text = "From day"
        l.Label3.Text = "To day"
        l.Button1.Text = "Search"
        l.Button2.Text = "Export to Excel"
        l = Nothing

        Dim f As fichemp
        f = fichemp

        f.Text = "Users Check in Paired List"
        f.Label1.Text = "Show Check in of"
        f.Label2.Text = "From day"
        f.Label3.Text = "To day"
        f.Button1.Text = "Search"
        f.Button2.Text = "Export to Excel"

        f.thoras.Text = "Total Hours Worked:"
        f.tretraso.Text = "Total Hours Lost Time:"
        f.tanticipo.Text = "Total Overtime:"

        f = Nothing


        Dim e As empleact
        e = empleact

        e.Label1.Text = "Users Working"
        e.Label2.Text = "Users Absent"

        e.Button1.Text = "Update"
        e.Button2.Text = "Close"

        e = Nothing

        Dim c As CrearBD
        c = CrearBD
        c.Text = "Build Database"
        c.Label1.Text = "Control"
     

        c.Button1.Text = "Build DB"

        c = Nothing

        Dim a As acercade
        a = acercade
        a.Label8.Text = "SISFI´s Serial #:"
        a.Label6.Text = "All rights reserved © 2009 by VelneNix Biometry"
        a.Button1.Text = "Close"


        a = Nothing

        ' inicio shows registration details. Only its labels are relabelled, and its values are
        ' left as they are.
        Dim i As inicio
        i = inicio
        i.Label2.Text = "Registered to"
        i.Label4.Text = "Machine Number"
        i.Label6.Text = "Serial Number"

        i.Label9.Text = "All rights reserved © 2009 by VelneNix Biometry"

        i = Nothing

        Me.RestaurarDCPRetailToolStripMenuItem.Text = "Restore / Hide SISFI"
        Me.NotifyIcon1.BalloonTipText = "Double click on the icon to restore SISFI"
        Me.NotifyIcon1.BalloonTipTitle = "SISFI was minimized"

    End Sub
    ''' <summary>
    ''' Selects Spanish: marks the menu choice, stores the language code in settings and in an
    ''' encrypted file, and then relabels the interface through idioma0.
    ''' </summary>
    Private Sub EspañolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem.Click

        ' The three language items are checked by hand so that exactly one of them appears
        ' selected.
        EspañolToolStripMenuItem.CheckState = CheckState.Checked
        InglesToolStripMenuItem.CheckState = CheckState.Unchecked


        FrancesToolStripMenuItem.CheckState = CheckState.Unchecked

        ' The shared idioma field holds 0 for Spanish. My.Settings stores it as the string "0",
        ' and that string is what gets encrypted below.
        idioma = 0
        My.Settings.Idioma = CStr(idioma)

        Dim ENC As New encriptador
        Dim fs As System.IO.FileStream
        Dim sw As System.IO.StreamWriter
        Dim texto As String
        Dim archi As String

        ' The folder must already exist, because File.Open creates files but not directories.
        archi = "c:\infoSISFI_NET\configuracion\idi.dp"

        ' The old file is deleted first because OpenOrCreate does not truncate. If a longer
        ' earlier text were still there, its tail would remain after the new content. Errors from
        ' the delete are ignored.
        If System.IO.File.Exists(archi) Then
            Try

                System.IO.File.Delete(archi)
            Catch ex As Exception

            End Try
        End If
        ' encriptador.EncriptarCadena turns the setting string into the text written to the file.
        ' The file never holds the plain language code.
        texto = ENC.EncriptarCadena(My.Settings.Idioma)
        fs = System.IO.File.Open(archi, IO.FileMode.OpenOrCreate, IO.FileAccess.Write)
        sw = New System.IO.StreamWriter(fs)
        sw.Write(texto)
        ' Closing the StreamWriter flushes the text and also closes the underlying FileStream
        ' fs.
        sw.Close()

        ' Saving persists My.Settings.Idioma, so the choice survives a restart even if the file
        ' write above had failed.
        My.Settings.Save()


        ' The relabelling runs last, after the choice has been recorded.
        idioma0()

    End Sub
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Label2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
      
    End Sub

    ''' <summary>
    ''' ShowDialog is modal, so this handler returns only after the asociar form closes.
    ''' </summary>
    Private Sub AsociarABaseDeDatosNETToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AsociarABaseDeDatosNETToolStripMenuItem.Click
        asociar.ShowDialog()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Conexion()
      
    End Sub

    ''' <summary>
    ''' Saves a new administrator code only when both entry boxes hold the same text. For example,
    ''' "4821" and "4821" are stored, while "4821" and "4812" produce the mismatch message and
    ''' nothing changes.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If pwa1.Text = pwa2.Text Then
            ' The confirmed text is passed to UPDATE_CONFIGURACION together with the constant 6.
            UPDATE_CONFIGURACION(pwa2.Text, 6)


            ' pass_Ad is updated as well, because Button3_Click_3 compares logins against this
            ' box. Without this line, the old code would keep working until the next reload.
            pass_Ad.Text = pwa2.Text

            GroupBox3.Visible = False

            ' My.Settings is saved here even though no setting is assigned in this handler, so any
            ' pending setting changes are persisted at this point.
            My.Settings.Save()
            MsgBox("Memorizado")
        Else
            MsgBox("Los passwords no coinciden")
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the interface for whoever enters a matching code. With Rb1 checked, the entry is
    ''' compared to pass_Ad and the full admin menu set is enabled. Otherwise it is compared to
    ''' pass_usu and a reduced set is enabled. For example, with pass_usu = "5678", typing "1234"
    ''' with Rb2 checked shows the user error and leaves everything locked.
    ''' </summary>
    Private Sub Button3_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ok As Boolean
        If Rb1.Checked = True Then
            ok = pass_usu_Ad.Text = pass_Ad.Text
            If ok = True Then
                MenuStrip1.Enabled = True
                CambiarCodigosToolStripMenuItem.Enabled = True
                BaseDeDatosToolStripMenuItem.Enabled = True
                ConfiguracionToolStripMenuItem.Enabled = True
                DepartamentosToolStripMenuItem.Enabled = True
                ListadoDeUSUARIOSToolStripMenuItem.Enabled = True

                RegistrarIncidenciaToolStripMenuItem.Enabled = True
                CanjeoDePuntosToolStripMenuItem.Enabled = True
                ' intro_puntos and listfich are other forms reached through their default
                ' instances, so these settings take effect the next time those forms are shown.
                intro_puntos.Button15.Enabled = True
                ' Clearing and enabling the company filter lets the administrator list movements
                ' for any company.
                listfich.id_empre.Enabled = True
                listfich.id_empre.Text = ""

                ListadoDeFichaesToolStripMenuItem.Enabled = True
                est_Sis.Text = "Sistema de Administrador"
                pass_usu_Ad.Text = ""
                id.Text = "Administrador"

                GroupBox2.Visible = False

                GroupBox4.Visible = True

            Else
                MsgBox("Codigo de Adminstrador erroneo")

            End If
        Else
            ' In user mode, CambiarCodigosToolStripMenuItem is left as it was. After Button5_Click
            ' it stays disabled, which keeps code editing away from users.
            ok = pass_usu_Ad.Text = pass_usu.Text
            If ok = True Then


                MenuStrip1.Enabled = True
                BaseDeDatosToolStripMenuItem.Enabled = False
                DepartamentosToolStripMenuItem.Enabled = False
                ConfiguracionToolStripMenuItem.Enabled = False
                ListadoDeUSUARIOSToolStripMenuItem.Enabled = False
                ' The company filter is locked to the current company (id_EMPRESA and EMPRESA), so
                ' a user can only list that company's movements.
                listfich.id_empre.Enabled = False
                listfich.id_empre.Text = id_EMPRESA.Text
                listfich.empresa.Text = EMPRESA.Text
                CanjeoDePuntosToolStripMenuItem.Enabled = True
                ListadoDeFichaesToolStripMenuItem.Enabled = True
                intro_puntos.Button15.Enabled = True
                est_Sis.Text = "Sistema de Usuario"
                id.Text = "Usuario"

                ' In both paths, a successful login hides the login box GroupBox2 and shows
                ' GroupBox4. On failure, the entry is kept and the panels stay unchanged.
                GroupBox2.Visible = False
                GroupBox4.Visible = True
                RegistrarIncidenciaToolStripMenuItem.Enabled = False
                pass_usu_Ad.Text = ""
            Else
                MsgBox("Codigo de Usuario erroneo")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Locks the interface again and shows the login box. Disabling MenuStrip1 blocks all of its
    ''' items. The individual items are also disabled so that a later user-mode login, which
    ''' re-enables only the strip, does not expose them.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        BaseDeDatosToolStripMenuItem.Enabled = False


        ListadoDeUSUARIOSToolStripMenuItem.Enabled = False
        ListadoDeFichaesToolStripMenuItem.Enabled = False

        CambiarCodigosToolStripMenuItem.Enabled = False
        DepartamentosToolStripMenuItem.Enabled = False
        ConfiguracionToolStripMenuItem.Enabled = False
        ' CanjeoDePuntos, RegistrarIncidencia and intro_puntos.Button15 are not disabled
        ' individually. They become unreachable only through the disabled strip.
        MenuStrip1.Enabled = False
        GroupBox2.Visible = True
        GroupBox4.Visible = False
        est_Sis.Text = "Sistema Bloqueado"
    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Opens code editing by copying the current administrator code into pwa1 and pwa2 and the user
    ''' code into pwy1 and pwu2. The confirmation boxes therefore start out matching, and
    ''' Button4_Click succeeds unless one of them is edited differently.
    ''' </summary>
    Private Sub CambiarCodigosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CambiarCodigosToolStripMenuItem.Click
        pwa1.Text = pass_Ad.Text
        pwa2.Text = pass_Ad.Text

        pwy1.Text = pass_usu.Text
        pwu2.Text = pass_usu.Text

        ' Both edit panels are shown together. Button4_Click hides only GroupBox3 after a
        ' successful save.
        GroupBox3.Visible = True
        GroupBox8.Visible = True


    End Sub
End Class
