''' <summary>
''' Rx final que el examen deja para la orden de trabajo y el presupuesto: ojo derecho (mpod*), ojo
''' izquierdo (mpoi*) y la adición, en el mismo texto de las cajas del examen ("+1.25", "90°").
''' </summary>
Module mdlRxfs
    Public mpodesf, mpodcyl, mpodeje, mpodav, mpodavc, mpodvalp, mpodejep, mpodbasep, mpodesfc, mpodcylc, mpodalt As String
    Public mpoiesf, mpoicyl, mpoieje, mpoiav, mpoiavc, mpoivalp, mpoiejep, mpoibasep, mpoiesfc, mpoicylc, mpoialt As String
    Public mpadd As String
End Module
