' Declares, in one part of the Main_2014_Form partial class, seventy-five DataColumn fields
' numbered 2205 through 2279 and two DataTable fields, Table_Stadiums_2012_OF2 and
' Table_Players_2012. Nothing here creates or connects these objects, so each field holds Nothing
' until code assigns it, and using one before then throws a NullReferenceException. Because every
' field is declared WithEvents, any form method with a Handles clause naming a field is attached
' to whatever object that field currently holds.
Imports PESLib.Player
Imports System.Data.OleDb


Imports Microsoft.Office.Interop

Partial Public Class Main_2014_Form
    Inherits FormExtended

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these columns, not only this form.
    ''' The numbering runs without gaps from 2205 to 2279, split into three runs by the two table
    ''' fields.
    ''' </summary>
    Friend WithEvents DataColumn2205 As System.Data.DataColumn
    Friend WithEvents DataColumn2206 As System.Data.DataColumn
    Friend WithEvents DataColumn2207 As System.Data.DataColumn
    Friend WithEvents DataColumn2208 As System.Data.DataColumn
    Friend WithEvents DataColumn2209 As System.Data.DataColumn
    Friend WithEvents DataColumn2210 As System.Data.DataColumn
    Friend WithEvents DataColumn2211 As System.Data.DataColumn
    Friend WithEvents DataColumn2212 As System.Data.DataColumn
    Friend WithEvents DataColumn2213 As System.Data.DataColumn
    Friend WithEvents DataColumn2214 As System.Data.DataColumn
    Friend WithEvents DataColumn2215 As System.Data.DataColumn
    Friend WithEvents DataColumn2216 As System.Data.DataColumn
    Friend WithEvents DataColumn2217 As System.Data.DataColumn
    Friend WithEvents DataColumn2218 As System.Data.DataColumn
    Friend WithEvents DataColumn2219 As System.Data.DataColumn
    Friend WithEvents DataColumn2220 As System.Data.DataColumn
    Friend WithEvents DataColumn2221 As System.Data.DataColumn
    Friend WithEvents DataColumn2222 As System.Data.DataColumn
    Friend WithEvents DataColumn2223 As System.Data.DataColumn
    Friend WithEvents DataColumn2224 As System.Data.DataColumn
    Friend WithEvents DataColumn2225 As System.Data.DataColumn
    Friend WithEvents DataColumn2226 As System.Data.DataColumn
    Friend WithEvents DataColumn2227 As System.Data.DataColumn
    Friend WithEvents DataColumn2228 As System.Data.DataColumn
    Friend WithEvents DataColumn2229 As System.Data.DataColumn
    Friend WithEvents DataColumn2230 As System.Data.DataColumn
    Friend WithEvents DataColumn2231 As System.Data.DataColumn
    Friend WithEvents DataColumn2232 As System.Data.DataColumn
    Friend WithEvents DataColumn2233 As System.Data.DataColumn
    Friend WithEvents DataColumn2234 As System.Data.DataColumn
    Friend WithEvents DataColumn2235 As System.Data.DataColumn
    Friend WithEvents DataColumn2236 As System.Data.DataColumn
    Friend WithEvents DataColumn2237 As System.Data.DataColumn
    Friend WithEvents DataColumn2238 As System.Data.DataColumn
    Friend WithEvents DataColumn2239 As System.Data.DataColumn
    Friend WithEvents DataColumn2240 As System.Data.DataColumn
    Friend WithEvents DataColumn2241 As System.Data.DataColumn
    Friend WithEvents DataColumn2242 As System.Data.DataColumn
    Friend WithEvents DataColumn2243 As System.Data.DataColumn
    Friend WithEvents DataColumn2244 As System.Data.DataColumn
    Friend WithEvents DataColumn2245 As System.Data.DataColumn
    Friend WithEvents DataColumn2246 As System.Data.DataColumn
    Friend WithEvents DataColumn2247 As System.Data.DataColumn
    Friend WithEvents DataColumn2248 As System.Data.DataColumn
    Friend WithEvents DataColumn2249 As System.Data.DataColumn
    ''' <summary>
    ''' This table is Public, unlike the columns, so code outside the assembly can also read or
    ''' replace it. Assigning a new table through the WithEvents field detaches Handles-bound
    ''' handlers from the old table and attaches them to the new one.
    ''' </summary>
    Public WithEvents Table_Stadiums_2012_OF2 As System.Data.DataTable
    ''' <summary>
    ''' This second run holds seventeen columns, 2250 to 2266. Their place between the two table
    ''' declarations does not make them part of either table, because a column belongs to a table
    ''' only once it is added to that table's Columns collection.
    ''' </summary>
    Friend WithEvents DataColumn2250 As System.Data.DataColumn
    Friend WithEvents DataColumn2251 As System.Data.DataColumn
    Friend WithEvents DataColumn2252 As System.Data.DataColumn
    Friend WithEvents DataColumn2253 As System.Data.DataColumn
    Friend WithEvents DataColumn2254 As System.Data.DataColumn
    Friend WithEvents DataColumn2255 As System.Data.DataColumn
    Friend WithEvents DataColumn2256 As System.Data.DataColumn
    Friend WithEvents DataColumn2257 As System.Data.DataColumn
    Friend WithEvents DataColumn2258 As System.Data.DataColumn
    Friend WithEvents DataColumn2259 As System.Data.DataColumn
    Friend WithEvents DataColumn2260 As System.Data.DataColumn
    Friend WithEvents DataColumn2261 As System.Data.DataColumn
    Friend WithEvents DataColumn2262 As System.Data.DataColumn
    Friend WithEvents DataColumn2263 As System.Data.DataColumn
    Friend WithEvents DataColumn2264 As System.Data.DataColumn
    Friend WithEvents DataColumn2265 As System.Data.DataColumn
    Friend WithEvents DataColumn2266 As System.Data.DataColumn
    ''' <summary>
    ''' Public and WithEvents like the stadiums table, so reassigning it moves Handles-bound
    ''' handlers to the new object.
    ''' </summary>
    Public WithEvents Table_Players_2012 As System.Data.DataTable
    Friend WithEvents DataColumn2267 As System.Data.DataColumn
    Friend WithEvents DataColumn2268 As System.Data.DataColumn
    Friend WithEvents DataColumn2269 As System.Data.DataColumn
    Friend WithEvents DataColumn2270 As System.Data.DataColumn
    Friend WithEvents DataColumn2271 As System.Data.DataColumn
    Friend WithEvents DataColumn2272 As System.Data.DataColumn
    Friend WithEvents DataColumn2273 As System.Data.DataColumn
    Friend WithEvents DataColumn2274 As System.Data.DataColumn
    Friend WithEvents DataColumn2275 As System.Data.DataColumn
    Friend WithEvents DataColumn2276 As System.Data.DataColumn
    Friend WithEvents DataColumn2277 As System.Data.DataColumn
    Friend WithEvents DataColumn2278 As System.Data.DataColumn
    ''' <summary>
    ''' Last column field here. The numbers in these names mean nothing to the runtime, so adding or
    ''' renaming a field changes only the names other code must use to refer to it.
    ''' </summary>
    Friend WithEvents DataColumn2279 As System.Data.DataColumn
End Class
