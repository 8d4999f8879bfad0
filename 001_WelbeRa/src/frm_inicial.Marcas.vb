' Supplies a fixed list of SQL INSERT statements for the Marcas table. InserirMarcas writes one
' statement per pair of brand name and Tipo number, and hands each, in order, to
' ConverteMaiusculo, which does all further handling of the text.
Option Strict Off
Option Explicit On
Partial Public Class frm_inicial
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Makes 50 calls in a fixed sequence, each with a complete SQL literal. No value is built from
	''' a variable, so the text reaching ConverteMaiusculo is exactly what is written here. The
	''' method itself checks nothing about rows already present, so any guard against repeats on a
	''' second call has to come from ConverteMaiusculo or the table.
	''' </summary>
	Private Sub InserirMarcas()
		' A brand may appear more than once with different Tipo values, as AGRALE does here with 2
		' and 3, so rows are told apart by the Marca and Tipo pair rather than by Marca alone.
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('AGRALE', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('AGRALE', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('APRILA', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('AUDI', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('BMW', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('BMW', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('CHERY', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('CHEVROLET', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('CITROEN', 1)")
		' This is the only name written in mixed case, and it reaches ConverteMaiusculo as
		' 'Chevrolet'. It sits after CITROEN because ordinal comparison puts lowercase h after
		' uppercase I.
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('Chevrolet', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('DAF', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('DAFRA', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('DUCATI', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('EFFA', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('EFFA', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('FIAT', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('FIAT', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('FORD', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('FORD', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('GMC', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('HARLEY DAVIDSON', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('HONDA', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('HONDA', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('HYUNDAI', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('HYUNDAI', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('IVECO', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('JAC', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('JAC', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('KASINSKI', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('KAWASAKI', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('KIA', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('LAND ROVER', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('MAN', 3)")
		' The two Mercedes rows carry different spellings, BENS here and BENZ below, so they are
		' distinct Marca strings and a match on one text will not find the other.
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('MERCEDES BENS', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('MERCEDES BENZ', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('MITSUBISHI', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('NISSAN', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('PEUGEOT', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('RENAULT', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('RENAULT', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('SCANIA', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('SINOTRUCK', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('SUNDOWN', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('SUZUKI', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('SUZUKI', 2)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('TOYOTA', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('VOLKSWAGEN', 1)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('VOLKSWAGEN', 3)")
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('VOLVO', 3)")
		' This is the last call of the list. Within this method no step depends on the order of
		' the earlier inserts, so a new brand can be added anywhere in the sequence.
		ConverteMaiusculo("INSERT INTO Marcas (Marca, Tipo) VALUES ('YAMAHA', 2)")
	End Sub
End Class
