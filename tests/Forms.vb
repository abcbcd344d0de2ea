Imports PhotoGalleryGenerator

''' <summary>The program's default form instances, as its own code reaches them.</summary>
Friend Module Forms
    ''' <summary>
    ''' Each property reads the project's default instance on every access, so tests act on the same
    ''' form object the program's own code uses. A read after that form is disposed gets a new
    ''' instance.
    ''' </summary>
    Public ReadOnly Property frmMain As frmMain
        Get
            ' Fully qualified so the generated My namespace of the program is used, not one of the
            ' test assembly.
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmMain
        End Get
    End Property
    Public ReadOnly Property frmWarning As frmWarning
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmWarning
        End Get
    End Property
    Public ReadOnly Property frmAbout As frmAbout
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmAbout
        End Get
    End Property
    Public ReadOnly Property frmView As frmView
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmView
        End Get
    End Property
    Public ReadOnly Property frmSetInfosImage As frmSetInfosImage
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmSetInfosImage
        End Get
    End Property
    Public ReadOnly Property frmSetInfosList As frmSetInfosList
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmSetInfosList
        End Get
    End Property
    Public ReadOnly Property frmSelectImages As frmSelectImages
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmSelectImages
        End Get
    End Property
    ''' <summary>
    ''' frmLayout is read before it is shown, so InModal in the layout tests can be given the
    ''' instance that the click then opens.
    ''' </summary>
    Public ReadOnly Property frmLayout As frmLayout
        Get
            Return PhotoGalleryGenerator.My.MyProject.Forms.frmLayout
        End Get
    End Property
End Module
