Partial Class Main_2014_Form
    Inherits PESLib.Player.FormExtended

#Region " Windows Form Designer generated code "

    Friend WithEvents DataColumn5453 As System.Data.DataColumn
    Friend WithEvents DataColumn5454 As System.Data.DataColumn
    Friend WithEvents DataColumn5455 As System.Data.DataColumn
    Friend WithEvents DataColumn5456 As System.Data.DataColumn
    Friend WithEvents DataColumn5457 As System.Data.DataColumn
    Friend WithEvents DataColumn5458 As System.Data.DataColumn
    Friend WithEvents DataColumn5459 As System.Data.DataColumn
    Friend WithEvents DataColumn5460 As System.Data.DataColumn
    Friend WithEvents DataColumn5461 As System.Data.DataColumn
    Friend WithEvents DataColumn5462 As System.Data.DataColumn
    Friend WithEvents DataColumn5463 As System.Data.DataColumn
    Friend WithEvents DataColumn5464 As System.Data.DataColumn
    Friend WithEvents DataColumn5465 As System.Data.DataColumn
    Friend WithEvents DataColumn5466 As System.Data.DataColumn
    Friend WithEvents DataColumn5467 As System.Data.DataColumn
    Friend WithEvents DataColumn5468 As System.Data.DataColumn
    Friend WithEvents DataColumn5469 As System.Data.DataColumn
    Friend WithEvents DataColumn5470 As System.Data.DataColumn
    Friend WithEvents DataColumn5471 As System.Data.DataColumn
    Friend WithEvents DataColumn5472 As System.Data.DataColumn
    Friend WithEvents DataColumn5473 As System.Data.DataColumn
    Friend WithEvents DataColumn5474 As System.Data.DataColumn
    Friend WithEvents DataColumn5475 As System.Data.DataColumn
    Friend WithEvents DataColumn5476 As System.Data.DataColumn
    Friend WithEvents DataColumn5477 As System.Data.DataColumn
    Friend WithEvents DataColumn5478 As System.Data.DataColumn
    Friend WithEvents DataColumn5479 As System.Data.DataColumn
    Friend WithEvents DataColumn5480 As System.Data.DataColumn
    Friend WithEvents DataColumn5481 As System.Data.DataColumn
    Friend WithEvents DataColumn5482 As System.Data.DataColumn
    Friend WithEvents DataColumn5483 As System.Data.DataColumn
    Friend WithEvents DataColumn5484 As System.Data.DataColumn
    Friend WithEvents DataColumn5485 As System.Data.DataColumn
    Friend WithEvents DataColumn5486 As System.Data.DataColumn
    Friend WithEvents DataColumn5487 As System.Data.DataColumn
    Friend WithEvents DataColumn5488 As System.Data.DataColumn
    Friend WithEvents DataColumn5489 As System.Data.DataColumn
    Friend WithEvents DataColumn5490 As System.Data.DataColumn
    Friend WithEvents DataColumn5491 As System.Data.DataColumn
    Friend WithEvents DataColumn5492 As System.Data.DataColumn
    Friend WithEvents DataColumn5493 As System.Data.DataColumn
    Friend WithEvents DataColumn5494 As System.Data.DataColumn
    Friend WithEvents DataColumn5495 As System.Data.DataColumn
    Friend WithEvents DataColumn5496 As System.Data.DataColumn
    Friend WithEvents DataColumn5497 As System.Data.DataColumn
    Friend WithEvents DataColumn5498 As System.Data.DataColumn
    Friend WithEvents DataColumn5499 As System.Data.DataColumn
    Friend WithEvents DataColumn5500 As System.Data.DataColumn
    Friend WithEvents DataColumn5501 As System.Data.DataColumn
    Friend WithEvents DataColumn5502 As System.Data.DataColumn
    Friend WithEvents DataColumn5503 As System.Data.DataColumn
    Friend WithEvents DataColumn5504 As System.Data.DataColumn
    Friend WithEvents DataColumn5505 As System.Data.DataColumn
    Friend WithEvents DataColumn5506 As System.Data.DataColumn
    Friend WithEvents DataColumn5507 As System.Data.DataColumn
    Friend WithEvents DataColumn5508 As System.Data.DataColumn
    Friend WithEvents DataColumn5509 As System.Data.DataColumn
    Friend WithEvents DataColumn5510 As System.Data.DataColumn
    Friend WithEvents TableFormationTmp_OF2_2013 As System.Data.DataTable
    Friend WithEvents DataColumn5511 As System.Data.DataColumn
    Friend WithEvents DataColumn5512 As System.Data.DataColumn
    Friend WithEvents DataColumn5513 As System.Data.DataColumn
    Friend WithEvents DataColumn5514 As System.Data.DataColumn
    Friend WithEvents DataColumn5515 As System.Data.DataColumn
    Friend WithEvents DataColumn5516 As System.Data.DataColumn
    Friend WithEvents DataColumn5517 As System.Data.DataColumn
    Friend WithEvents DataColumn5518 As System.Data.DataColumn
    Friend WithEvents DataColumn5519 As System.Data.DataColumn
    Friend WithEvents DataColumn5520 As System.Data.DataColumn
    Friend WithEvents DataColumn5521 As System.Data.DataColumn
    Friend WithEvents DataColumn5522 As System.Data.DataColumn
    Friend WithEvents DataColumn5523 As System.Data.DataColumn
    Friend WithEvents DataColumn5524 As System.Data.DataColumn
    Friend WithEvents DataColumn5525 As System.Data.DataColumn
    Friend WithEvents DataColumn5529 As System.Data.DataColumn
    Friend WithEvents DataColumn5530 As System.Data.DataColumn
    Friend WithEvents DataColumn5531 As System.Data.DataColumn

#End Region

End Class
