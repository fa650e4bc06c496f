''' <summary>
''' Supplies fixed text as plain strings: a starter HTML page for a new document and the full
''' license agreement. Both functions build their result by appending fragments to a local string
''' with CRLF breaks, so the output uses Windows line endings throughout. Neither takes input or
''' keeps state between calls, and each call rebuilds the same string from scratch. Each function
''' turns on On Error Resume Next, so a failing statement is skipped and building continues with the
''' next one.
''' </summary>
Module Text_Resources
    ''' <summary>
    ''' Builds a skeleton page: doctype, a head holding a title and meta placeholders, and an empty
    ''' body, with one tag per line.
    ''' </summary>
    Function ReturnDefaultStartupCode() As String
        'Returns the blank code which is present upon the startup of the Aurora Web Editor
        On Error Resume Next
        ' ControlChars.CrLf is the carriage-return and line-feed pair, and every line below ends
        ' with it except the final closing tag.
        Dim eol As String = ControlChars.CrLf
        ' Doubled quote marks are VB escapes for one quote character, so the emitted first line
        ' declares the HTML 4.0 Transitional doctype with a normal quoted public identifier.
        Dim lstring As String = "<!doctype html public ""-//W3C//DTD HTML 4.0 Transitional//EN"">" & eol
        lstring += "<html>" & eol
        lstring += "<head>" & eol
        ' The title is placeholder text, with underscores in place of spaces, for the user to
        ' replace.
        lstring += "<title>Enter_Title_Here</title>" & eol
        ' The description, keywords and author tags are written with empty content attributes,
        ' which come out as content="" in the output, leaving only the values to fill in.
        lstring += "<meta name=""description"" content="""">" & eol
        lstring += "<meta name=""keywords"" content="""">" & eol
        lstring += "<meta name=""author"" content="""">" & eol
        ' The generator tag is the only meta tag preset with a value.
        lstring += "<meta name=""generator"" content=""Aurora Web Editor"">" & eol
        lstring += "</head>" & eol
        ' Two breaks after the body tag leave one empty line between the body tags, which is where
        ' page content goes.
        lstring += "<body>" & eol & eol
        lstring += "</body>" & eol
        ' No break follows the closing html tag, so the returned text ends exactly at that tag
        ' with no trailing newline.
        lstring += "</html>"
        Return lstring
    End Function
    ''' <summary>
    ''' Assembles the agreement as one string of headed sections appended in display order.
    ''' Reordering these lines reorders the text the caller receives.
    ''' </summary>
    Function WriteFullVersionLicense() As String
        'Writes the text of the full version license and returns it to the caller
        On Error Resume Next
        ' lChar is the CRLF pair. Most sections are joined with two of them, so a blank line
        ' separates each section when the text is displayed.
        Dim lChar As String = ControlChars.CrLf
        ' The heading opens the string with no leading break, so the first character returned
        ' belongs to the title.
        Dim lstring As String = "RenlaNo License Agreement and Limited Warranty"
        ' Each section is prefixed, not suffixed, with its breaks. This keeps the spacing between
        ' sections uniform and means no blank lines trail the final line.
        lstring += lChar & lChar & "This is a contract (""LICENSE AGREEMENT""). RenlaNo Pty. Ltd. (""RENLANO"") shall license the accompanying software product (which includes but is not limited to computer software, accompanying media and documentation) (""SOFTWARE PRODUCT"") to you (either an individual or single entity) provided you agree to be bound by all the terms and conditions of this LICENSE AGREEMENT. By installing, copying or otherwise using the SOFTWARE PRODUCT you indicate that you agree to the terms and conditions of this LICENSE AGREEMENT. If you do not agree to the terms and conditions of this LICENSE AGREEMENT, do not install, copy or otherwise use the SOFTWARE PRODUCT. You may promptly return the unused SOFTWARE PRODUCT to the place of purchase for a refund."
        lstring += lChar & lChar & "Grant of License: The SOFTWARE PRODUCT is licensed, not sold. Provided you agree to all the terms and conditions of this LICENSE AGREEMENT, RENLANO grants to you a personal nonexclusive license to use this copy and only this copy of the SOFTWARE PRODUCT on either (a) a single computer at a single location at any one time and permit an unlimited number of people within your organisation/household/business/company/institution to use the SOFTWARE PRODUCT; or (b) multiple computers that you own provided that you are the only person using the SOFTWARE PRODUCT. You must select whether you want to use the SOFTWARE PRODUCT subject to license option (a) or (b) prior to installation; you may not change to the other licensing option at a later date."
        lstring += lChar & lChar & "Ownership and Copyright Restrictions: The SOFTWARE PRODUCT is owned by RENLANO and/or its suppliers and is protected by Australian copyright law and international copyright treaties. This LICENSE AGREEMENT does not grant you any intellectual property rights in the SOFTWARE PRODUCT. RENLANO and/or its suppliers shall retain a full and complete title to the SOFTWARE PRODUCT, and all copies of it, regardless of the media or form on or in which they may exist, including copies which are made in violation of this LICENSE AGREEMENT. You must treat the SOFTWARE PRODUCT like any other copyrighted material, except that you may make a single copy of the SOFTWARE PRODUCT's installation file(s) solely for backup or archival purposes."
        lstring += lChar & lChar & "Electronic Purchase: If you acquired this SOFTWARE PRODUCT by means of an electronic (Internet) purchase through a retailer who has been authorised to do so by RENLANO, you may make a one additional backup copy of the SOFTWARE PRODUCT onto a permanent storage medium (such as a CD-ROM) that you designate for that purpose and which will then become part of the SOFTWARE PRODUCT."
        lstring += lChar & lChar & "Restrictions on Decompilation, Disassembly, Reverse Engineering, and Modification: You may not adapt, translate, decompile, disassemble, reverse engineer, or modify the SOFTWARE PRODUCT or any of its components, except and only limited to the extent that such activity is expressly permitted by applicable law notwithstanding this limitation."
        lstring += lChar & lChar & "Restriction on the Separation of Components: The SOFTWARE PRODUCT is licensed as a single product; whose component parts may not be separated."
        lstring += lChar & lChar & "Redistributable Resources: If the SOFTWARE PRODUCT contains templates or clipart/graphics identified in the file 'Redist.txt' located in the SOFTWARE PRODUCT's program directory (""REDISTRIBUTABLE RESOURCES""), RENLANO grants you a limited right to use the REDISTRIBUTABLE RESOURCES provided that you agree to any terms and conditions provided in the 'Redist.txt' file. The resources may only be used as part of works you develop using the SOFTWARE PRODUCT and may not be separated, sold, given away or otherwise used for any other purpose without express prior written permission from RENLANO. The REDISTRIBUTABLE RESOURCES remain the property of RENLANO."
        lstring += lChar & lChar & "Rental: You may not rent, lease, sublicense, or lend the SOFTWARE PRODUCT or any of its components."
        lstring += lChar & lChar & "Transfer of License: You may transfer the entire SOFTWARE PRODUCT (which includes all accompanying component parts and documentation) on a permanent basis provided that you retain no copies and the recipient agrees to the terms and conditions of the LICENSE AGREEMENT.  If the SOFTWARE PRODUCT is an upgrade, any transfer must include all prior versions of the SOFTWARE PRODUCT."
        lstring += lChar & lChar & "Upgrades: If the SOFTWARE PRODUCT is an upgrade from another product version, that product forms part of the SOFTWARE PRODUCT and constitutes a single product.  You may use the upgraded version of the SOFTWARE PRODUCT only in accordance with the LICENSE AGREEMENT.  Any transfer of the SOFTWARE PRODUCT must include the product that the SOFTWARE PRODUCT upgrades."
        lstring += lChar & lChar & "Storage and Use over a Network: You may store or install the SOFTWARE PRODUCT on a network server, used only to install or run the SOFTWARE PRODUCT on your other computers over an internal network; you must, however, acquire and dedicate a license for each individual computer on which the SOFTWARE PRODUCT is installed or run from. A license for the SOFTWARE PRODUCT may not be shared or used concurrently on different computers."
        lstring += lChar & lChar & "Volume License Certificate: If you acquired this LICENSE AGREEMENT in conjunction with a Volume License Certificate issued by RENLANO for the SOFTWARE PRODUCT, you may use the additional number of copies of the SOFTWARE PRODUCT as authorised on the RENLANO Volume License Certificate."
        lstring += lChar & lChar & "Termination: RENLANO may terminate this LICENSE AGREEMENT if you fail to comply with the terms and conditions outlined in the LICENSE AGREEMENT. In such event, you must destroy all copies of the SOFTWARE PRODUCT and its components."
        lstring += lChar & lChar & "Validity of Contract: If any section of this contract shall be deemed to be illegal, invalid or not applicable by a court, the remainder of the contract shall remain intact and valid."
        lstring += lChar & lChar & "Choice of Law and Choice of Forum: This LICENSE AGREEMENT shall be governed and interpreted under the laws of the State of Queensland, Australia. Any dispute or claim arising out of this contract, use of the SOFTWARE PRODUCT and/or any other related legal issue shall be heard and settled in a court in the city of Brisbane in the state of Queensland, Australia."
        lstring += lChar & lChar & "Limited Warranty and Disclaimer: RENLANO warrants that the SOFTWARE PRODUCT will perform substantially in accordance with the accompanying documentation for a ninety (90) day period following your receipt of the SOFTWARE PRODUCT. To make a warranty claim, you must return the SOFTWARE PRODUCT to the location where you obtained it along with a copy of your sales receipt within the ninety (90) day period. If the SOFTWARE PRODUCT does not perform substantially in accordance with the accompanying documentation, the entire and exclusive liability and remedy shall be limited to either, at RENLANO's discretion, (a) the repair or replacement of the SOFTWARE PRODUCT; or (b) a refund of the license fee you paid for the SOFTWARE PRODUCT."
        ' Only one break here, unlike the other sections. This paragraph continues the warranty
        ' section on the next line, with no blank line between them.
        lstring += lChar & "The entire risk as to the quality and performance of the SOFTWARE PRODUCT is with you. RENLANO does not warrant that the functions contained in the SOFTWARE PRODUCT will meet your requirements or that the operation of the SOFTWARE PRODUCT will be error free. As when using any software, you should always make regular backups of your work. RENLANO does not make any warranty as to the accuracy, reliability or content of any information contained in the SOFTWARE PRODUCT or to the results that may be obtained from its use. The SOFTWARE PRODUCT is provided on an ""as is"" basis. No oral or written information or advice provided by RENLANO, its dealers, distributors, agents or employees shall create a warranty or in any way increase the scope of this limited warranty."
        lstring += lChar & lChar & "Limitation of Liability: To the maximum extent permitted by applicable law, RENLANO and/or its suppliers shall in no event be liable to you or any other person for any damages whatsoever (including but not limited to, damages for loss of business or profits, interruption to business, loss of information, or for any other indirect or consequential loss) arising out of the use of, or inability to use, or supply, or non-supply, of the SOFTWARE PRODUCT or any support services, even if RENLANO was advised of the possibility of such problems. RENLANO's total liability is limited to the amount actually paid by you for the SOFTWARE PRODUCT or $5.00 Australian dollars."

        ' Three breaks place two blank lines before the closing notice, setting it apart from the
        ' agreement body.
        lstring += lChar & lChar & lChar & "RenlaNo is a trademark of RenlaNo Pty. Ltd. Australian Company Number: 123 456 789."
        ' The version line uses the same triple break and, as the last fragment, ends the text
        ' without a trailing newline.
        lstring += lChar & lChar & lChar & "RenlaNo license agreement version: FULL4.1"
        ' Under On Error Resume Next, a failing append would be skipped and the rest still
        ' appended, so the result would lack only that section.
        Return lstring
    End Function

End Module
