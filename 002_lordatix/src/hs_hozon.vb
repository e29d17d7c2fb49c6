' Declares hs_hozon as a public class with no members.
Imports TKL.Cal, TKL.Format, TKL.Kernel, TKL.Reg, System.IO
Imports Kodama.Excel, Kodama.Excel.Com, Microsoft.Office.Interop
Imports Kodama.Win32.Process
Imports Kodama.Mail
Imports System.Web
Imports Microsoft.Win32


Public Class hs_hozon

End Class
