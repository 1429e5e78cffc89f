''' <summary>
''' Holds program-wide settings and running values as public fields that any part of the program can
''' read and assign directly, sharing one copy for the whole run.
''' </summary>
Module Module1
    'Parametros
    Public modPsw, modLoc, modSvr, modImp, modCnx, modTar, modPos As String
    ''' <summary>
    ''' Every name in these lists is typed String and stays Nothing until some code assigns it.
    ''' </summary>
    Public mPluAnt, mPluAut, mPluCms, mPLuCms1, mPLuCms2, mPluCmsMro, mPluCom, mPluCua, mPluDescBono, mPluDom, mPluLle As String
    Public mExhImp, mExhZro, mCatCms1, mCatCms2, mAju, strLinea As String
    Public modImpn, modComputername As String
    Public modDatVenta As Date
    Public modRep, mRep As Integer
    Public bollocal As Boolean
    Public strServidor As String

    Public modAcceso, modStatusClave, mImpSvr As String
    Public mLicPc, mLicAutPc, mMsgLic As String

    Public modNomSvrSql As String

    Public mTar As String
    ''' <summary>
    ''' These Decimal totals start at zero until a screen assigns them.
    ''' </summary>
    Public mdecRecepTotalAnt As Decimal
    Public mdecPropTarjAnt As Decimal
End Module
