' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' the design-time layout of a GridEX (or MultiColumnCombo), and JanusLayoutReference.
'
' LayoutString is this replacement's own plain XML:
'
' <GridEXLayoutData>
'   <RootTable Key="Lavori" DataMember="" CheckBoxes="False">
'     <Column Key="RagioneSociale" DataMember="RagioneSocialeCliente" Caption="Cliente" />
'     <Column Key="OreFormattate" Caption="Ore" />                  <!-- no DataMember: unbound, filled by code -->
'     <Column Key="Priorita" DataMember="Priorita" Caption="Priorità" DropDown="Priorita" />
'     <Column Key="Lavorabile" DataMember="Lavorabile" Caption="Lav." ColumnType="CheckBox" />
'     <Column Key="Duplica" Caption="" ColumnType="Button" ButtonText="Duplica" />
'     <Column Key="ID" DataMember="ID" Visible="False" />
'     <ChildTable Key="Commenti" DataMember="Commenti">            <!-- DataRelation name, or List(Of T) property -->
'       <Column Key="Commento" DataMember="Commento" Caption="Commento" />
'     </ChildTable>
'     <StoredFilter Key="NON_ELI">                                  <!-- conditions ANDed -->
'       <Condition Column="EliminatoDa" Operator="IsNull" Value="" />
'     </StoredFilter>
'   </RootTable>
'   <DropDown Key="Priorita" ValueMember="Codice" DisplayMember="Descrizione">
'     <Column Key="Codice" DataMember="Codice" />
'     <Column Key="Descrizione" DataMember="Descrizione" />
'   </DropDown>
' </GridEXLayoutData>
'
' - Attributes are optional except Column/@Key, ChildTable/@Key, DropDown/@Key, StoredFilter/@Key,
'   Condition/@Column, Condition/@Operator.
' - Column: Key (what the code asks for, case-insensitive), DataMember (data column/property; missing
'   or empty = unbound column), Caption (header; default Key), Visible (default True), Width
'   (pixels), ColumnType (Text | CheckBox | Button; default Text), ButtonText (for Button), DropDown
'   (key of a <DropDown>: the cell shows the DisplayMember of the drop-down row whose ValueMember
'   equals the cell value; editing picks from it), AggregateFunction (Count | Max | Sum: what the
'   total row shows in the column unless code sets that cell).
' - Column order in the file is the column order (Cells(i)).
' - RootTable/@CheckBoxes="True": rows have a check box.
' - Condition/@Operator is a ConditionOperator name; @Value is a string compared with the
'   column's values after conversion to their type.
' - An empty or missing LayoutString: columns come from the bound data, one per member. With a
'   layout, data members the layout does not name are not shown.

Imports System.Xml
Imports Janus.Windows.Common.Layouts

Namespace Janus.Windows.GridEX

    Public Class GridEXLayout
        Public Property LayoutString As String
        Public ReadOnly Property LayoutReferences As New List(Of JanusLayoutReference)

        Friend Sub ApplyTo(grid As GridEX)
            If String.IsNullOrWhiteSpace(LayoutString) Then Return
            Dim doc As New XmlDocument
            doc.LoadXml(LayoutString)
            For Each dd As XmlElement In doc.DocumentElement.SelectNodes("DropDown")
                Dim g = grid.DropDowns(dd.GetAttribute("Key"))
                g.ValueMember = dd.GetAttribute("ValueMember")
                g.DisplayMember = dd.GetAttribute("DisplayMember")
                ReadTable(g.RootTable, dd)
                g.RootTable.Key = dd.GetAttribute("Key")
            Next
            Dim root = TryCast(doc.DocumentElement.SelectSingleNode("RootTable"), XmlElement)
            If root IsNot Nothing Then ReadTable(grid.RootTable, root)
        End Sub

        Private Shared Sub ReadTable(table As GridEXTable, element As XmlElement)
            table.FromLayout = True
            If element.HasAttribute("Key") Then table.Key = element.GetAttribute("Key")
            table.DataMember = element.GetAttribute("DataMember")
            table.CheckBoxes = Flag(element, "CheckBoxes", False)
            For Each child As XmlElement In element.SelectNodes("*")
                Select Case child.Name
                    Case "Column"
                        Dim key = child.GetAttribute("Key")
                        Dim c = If(table.Columns.Find(key), table.Columns.Add(key))
                        c.DataMember = child.GetAttribute("DataMember")
                        If child.HasAttribute("Caption") Then c.Caption = child.GetAttribute("Caption")
                        c.Visible = Flag(child, "Visible", True)
                        If child.HasAttribute("Width") Then c.Width = CInt(child.GetAttribute("Width"))
                        If child.HasAttribute("ColumnType") Then c.ColumnType = CType([Enum].Parse(GetType(GridEXColumn.Kind), child.GetAttribute("ColumnType"), True), GridEXColumn.Kind)
                        c.ButtonText = child.GetAttribute("ButtonText")
                        c.DropDownKey = child.GetAttribute("DropDown")
                        If child.HasAttribute("AggregateFunction") Then c.Aggregate = CType([Enum].Parse(GetType(AggregateFunction), child.GetAttribute("AggregateFunction")), AggregateFunction)
                    Case "ChildTable"
                        ReadTable(table.ChildTables.Add(), child)
                    Case "StoredFilter"
                        Dim filter As GridEXFilterCondition = Nothing
                        For Each cond As XmlElement In child.SelectNodes("Condition")
                            Dim op = CType([Enum].Parse(GetType(ConditionOperator), cond.GetAttribute("Operator"), True), ConditionOperator)
                            Dim value = If(cond.HasAttribute("Value"), cond.GetAttribute("Value"), Nothing)
                            Dim c As New GridEXFilterCondition(table.Columns(cond.GetAttribute("Column")), op, value)
                            If filter Is Nothing Then filter = c Else filter.AddCondition(c)
                        Next
                        table.StoredFilters(child.GetAttribute("Key")).FilterCondition = filter
                End Select
            Next
        End Sub

        Private Shared Function Flag(element As XmlElement, name As String, defaultValue As Boolean) As Boolean
            Return If(element.HasAttribute(name), Boolean.Parse(element.GetAttribute(name)), defaultValue)
        End Function
    End Class

End Namespace

Namespace Janus.Windows.Common.Layouts

    ' Images of button columns: accepted and not used.
    Public Class JanusLayoutReference
        Public Sub New(key As String)
        End Sub

        Public Property Instance As Object
    End Class

End Namespace
