/*
 * The data set of an ASUP search: the queries typed, the systems found for them, the ASUPs each
 * system sent and the text of their sections. Keys: SearchQuery.QueryString, FoundSystem.SYS_ID,
 * FoundAsup.AsupIdentifier, AsupSection (AsupIdentifier, Section). The relations carry no foreign
 * key constraints, so a table may be filled before its parent (a system search result before its
 * query row, a loaded section before its ASUP).
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Linq;
using Synergy.AsupParsing;

namespace com.galdalor.pelnevan.synergy.AsupWrangler
{
    /// <summary>
    /// A typed DataSet of four keyed tables whose rows point at each other by key strings; the
    /// lookup members and ImportOtherResultsWithoutDuplication find linked rows by searching for
    /// those keys rather than holding references.
    /// </summary>
    [DesignerCategory("code")]
    [ToolboxItem(true)]
    public class AsupSearchResults : DataSet
    {
        /// <summary>
        /// Builds the whole schema, so every instance, including the empty one made by Clone, has
        /// the same tables, relations and computed column. The tables are added before the
        /// relations because each relation reads its columns through the typed table properties.
        /// </summary>
        public AsupSearchResults()
        {
            DataSetName = "AsupSearchResults";
            Tables.Add(new SearchQueryDataTable());
            Tables.Add(new FoundSystemDataTable());
            Tables.Add(new FoundAsupDataTable());
            Tables.Add(new AsupSectionDataTable());
            // The false argument stops the relation from creating unique or foreign key
            // constraints, so a child row whose key has no parent yet is accepted. The relations
            // still serve child lookups, such as the expression below.
            Relations.Add(new DataRelation("SearchQuery_FoundSystem", SearchQuery.QueryStringColumn, FoundSystem.QueryStringColumn, false));
            Relations.Add(new DataRelation("FoundSystem_FoundAsup", FoundSystem.SYS_IDColumn, FoundAsup.SYS_IDColumn, false));
            Relations.Add(new DataRelation("FoundAsup_AsupSection", FoundAsup.AsupIdentifierColumn, AsupSection.AsupIdentifierColumn, false));
            // LastSeen is computed for each system as the greatest Date among the FoundAsup rows
            // whose SYS_ID matches through the relation, so it follows adds, edits and removals of
            // those rows. With no matching ASUP rows the aggregate is DBNull.
            FoundSystem.LastSeenColumn.Expression = "Max(Child(FoundSystem_FoundAsup).Date)";
        }

        /// <summary>
        /// Each property looks its table up by the name passed in that table's constructor; the
        /// casts hold because the constructor adds only these typed tables.
        /// </summary>
        public SearchQueryDataTable SearchQuery { get { return (SearchQueryDataTable)Tables["SearchQuery"]; } }
        public FoundSystemDataTable FoundSystem { get { return (FoundSystemDataTable)Tables["FoundSystem"]; } }
        public FoundAsupDataTable FoundAsup { get { return (FoundAsupDataTable)Tables["FoundAsup"]; } }
        public AsupSectionDataTable AsupSection { get { return (AsupSectionDataTable)Tables["AsupSection"]; } }

        /// <summary>
        /// Returns an empty instance whose schema comes from the constructor rather than from this
        /// set. Only EnforceConstraints is carried over, and no rows are copied.
        /// </summary>
        public override DataSet Clone()
        {
            var copy = new AsupSearchResults();
            copy.EnforceConstraints = EnforceConstraints;
            return copy;
        }

        /// <summary>
        /// Adds the other set's rows whose keys this set lacks; a section already here gets the
        /// other's contents only when those are loaded.
        /// </summary>
        public void ImportOtherResultsWithoutDuplication(AsupSearchResults other)
        {
            // Null and the set itself are skipped; importing a set into itself would add nothing
            // anyway, since every key is already present.
            if (other == null || other == this) return;
            // Deleted rows are filtered out before their fields are read, because reading the
            // current value of a deleted row throws. A query already present is kept as is, and
            // ImportRow copies a missing one with its values and row state.
            foreach (SearchQueryRow row in other.SearchQuery.Rows.Cast<SearchQueryRow>().Where(r => r.RowState != DataRowState.Deleted))
                if (SearchQuery.FindByQueryString(row.QueryString) == null) SearchQuery.ImportRow(row);
            // Existing system rows win: a SYS_ID already found here keeps its own host name,
            // domain and query string, and only unknown systems are copied.
            foreach (FoundSystemRow row in other.FoundSystem.Rows.Cast<FoundSystemRow>().Where(r => r.RowState != DataRowState.Deleted))
                if (FoundSystem.FindBySYS_ID(row.SYS_ID) == null) FoundSystem.ImportRow(row);
            // For an ASUP already present, only a missing partner identifier is taken from the
            // other set; Date, Subject and the URLs stay as they are.
            foreach (FoundAsupRow row in other.FoundAsup.Rows.Cast<FoundAsupRow>().Where(r => r.RowState != DataRowState.Deleted))
            {
                FoundAsupRow mine = FoundAsup.FindByAsupIdentifier(row.AsupIdentifier);
                // Example: here A1 has no partner and the other set pairs A1 with A2, so A1 gets
                // "A2". If the other set has no partner either, the column stays DBNull.
                if (mine == null) FoundAsup.ImportRow(row);
                else if (mine.IsNull(FoundAsup.MatchingPartnerAsupIdentifierColumn)) mine.MatchingPartnerAsupIdentifier = row.MatchingPartnerAsupIdentifier;
            }
            // Sections match on the pair (AsupIdentifier, Section). An unknown pair is copied
            // whole. A known pair takes the other's contents only when those are loaded, replacing
            // any text here, so an unloaded section never erases loaded text.
            foreach (AsupSectionRow row in other.AsupSection.Rows.Cast<AsupSectionRow>().Where(r => r.RowState != DataRowState.Deleted))
            {
                AsupSectionRow mine = AsupSection.FindByAsupIdentifierSection(row.AsupIdentifier, row.Section);
                if (mine == null) AsupSection.ImportRow(row);
                else if (!row.IsContentsNull()) mine.Contents = row.Contents;
            }
        }

        /// <summary>Common base of the four tables: typed row creation, count, indexer.</summary>
        public abstract class Table<TRow> : DataTable, IEnumerable<TRow> where TRow : DataRow
        {
            /// <summary>
            /// name is the table name that the data set's typed properties look up.
            /// </summary>
            protected Table(string name) : base(name) { }

            /// <summary>
            /// Returns the new column so that each constructor can keep it in its column property.
            /// </summary>
            protected DataColumn AddColumn(string name, Type type)
            {
                return Columns.Add(name, type);
            }

            /// <summary>
            /// Counts every row in the collection, including rows marked Deleted.
            /// </summary>
            public int Count { get { return Rows.Count; } }
            public TRow this[int index] { get { return (TRow)Rows[index]; } }
            /// <summary>
            /// Tells DataTable which row class this table uses, matching the type that each
            /// subclass's NewRowFromBuilder creates, so the casts to TRow succeed.
            /// </summary>
            protected override Type GetRowType() { return typeof(TRow); }

            /// <summary>
            /// Enumerates all rows, Deleted ones too; callers that read fields, like
            /// GetFoundAsupRows, check RowState first.
            /// </summary>
            public IEnumerator<TRow> GetEnumerator() { return Rows.Cast<TRow>().GetEnumerator(); }
            System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
        }

        public class SearchQueryDataTable : Table<SearchQueryRow>
        {
            public SearchQueryDataTable() : base("SearchQuery")
            {
                QueryStringColumn = AddColumn("QueryString", typeof(string));
                // The key makes QueryString unique and lets Rows.Find look rows up by it.
                PrimaryKey = new[] { QueryStringColumn };
            }

            public DataColumn QueryStringColumn { get; private set; }
            protected override DataTable CreateInstance() { return new SearchQueryDataTable(); }
            /// <summary>
            /// Makes every row of this table a SearchQueryRow, so the casts in the find methods
            /// hold.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) { return new SearchQueryRow(builder); }

            public SearchQueryRow FindByQueryString(string queryString)
            {
                // Returns null when no row has this key.
                return (SearchQueryRow)Rows.Find(queryString);
            }

            /// <summary>
            /// Returns the row for queryString, adding it first if it is absent, so two calls with
            /// the same text give one row rather than a duplicate-key error.
            /// </summary>
            public SearchQueryRow FindOrCreateSearchQueryRow(string queryString)
            {
                SearchQueryRow row = FindByQueryString(queryString);
                if (row == null)
                {
                    row = (SearchQueryRow)NewRow();
                    row.QueryString = queryString;
                    // The new row stays in the Added state until AcceptChanges is called.
                    Rows.Add(row);
                }
                return row;
            }
        }

        public class SearchQueryRow : DataRow
        {
            internal SearchQueryRow(DataRowBuilder builder) : base(builder) { }
            SearchQueryDataTable T { get { return (SearchQueryDataTable)Table; } }

            /// <summary>
            /// The as cast turns DBNull into null.
            /// </summary>
            public string QueryString { get { return this[T.QueryStringColumn] as string; } set { this[T.QueryStringColumn] = value; } }
        }

        public class FoundSystemDataTable : Table<FoundSystemRow>
        {
            public FoundSystemDataTable() : base("FoundSystem")
            {
                HostNameColumn = AddColumn("HostName", typeof(string));
                SerialNumberColumn = AddColumn("SerialNumber", typeof(string));
                DomainColumn = AddColumn("Domain", typeof(string));
                SYSTEM_IDColumn = AddColumn("SYSTEM_ID", typeof(string));
                SYS_IDColumn = AddColumn("SYS_ID", typeof(string));
                TopDomainColumn = AddColumn("TopDomain", typeof(string));
                QueryStringColumn = AddColumn("QueryString", typeof(string));
                LastSeenColumn = AddColumn("LastSeen", typeof(DateTime));
                // SYS_ID is the key; SYSTEM_ID is a separate plain column and need not be unique.
                PrimaryKey = new[] { SYS_IDColumn };
            }

            public DataColumn HostNameColumn { get; private set; }
            public DataColumn SerialNumberColumn { get; private set; }
            public DataColumn DomainColumn { get; private set; }
            public DataColumn SYSTEM_IDColumn { get; private set; }
            public DataColumn SYS_IDColumn { get; private set; }
            public DataColumn TopDomainColumn { get; private set; }
            public DataColumn QueryStringColumn { get; private set; }
            public DataColumn LastSeenColumn { get; private set; }

            protected override DataTable CreateInstance() { return new FoundSystemDataTable(); }
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) { return new FoundSystemRow(builder); }

            public FoundSystemRow NewFoundSystemRow() { return (FoundSystemRow)NewRow(); }
            public void AddFoundSystemRow(FoundSystemRow row) { Rows.Add(row); }
            public FoundSystemRow FindBySYS_ID(string sysId) { return (FoundSystemRow)Rows.Find(sysId); }
        }

        public class FoundSystemRow : DataRow
        {
            internal FoundSystemRow(DataRowBuilder builder) : base(builder) { }
            FoundSystemDataTable T { get { return (FoundSystemDataTable)Table; } }

            /// <summary>
            /// Returns null both for DBNull and for a value that was never set.
            /// </summary>
            string Get(DataColumn c) { return this[c] as string; }
            /// <summary>
            /// Null is stored as DBNull, so IsNull and the as cast in Get both treat it as missing.
            /// </summary>
            void Set(DataColumn c, string v) { this[c] = (object)v ?? DBNull.Value; }

            public string HostName { get { return Get(T.HostNameColumn); } set { Set(T.HostNameColumn, value); } }
            public string SerialNumber { get { return Get(T.SerialNumberColumn); } set { Set(T.SerialNumberColumn, value); } }
            public string Domain { get { return Get(T.DomainColumn); } set { Set(T.DomainColumn, value); } }
            public string SYSTEM_ID { get { return Get(T.SYSTEM_IDColumn); } set { Set(T.SYSTEM_IDColumn, value); } }
            public string SYS_ID { get { return Get(T.SYS_IDColumn); } set { Set(T.SYS_IDColumn, value); } }
            public string TopDomain { get { return Get(T.TopDomainColumn); } set { Set(T.TopDomainColumn, value); } }
            public string QueryString { get { return Get(T.QueryStringColumn); } set { Set(T.QueryStringColumn, value); } }
            /// <summary>
            /// Read-only because the column is computed. Reading it for a system with no ASUP rows
            /// casts DBNull and throws InvalidCastException.
            /// </summary>
            public DateTime LastSeen { get { return (DateTime)this[T.LastSeenColumn]; } }

            /// <summary>The query row named by QueryString, in this row's data set.</summary>
            public SearchQueryRow QueryRow
            {
                get
                {
                    // Resolves the query by searching the query table rather than through the
                    // relation. It yields null when this row's table is not in an
                    // AsupSearchResults or when no query has that string.
                    var results = Table.DataSet as AsupSearchResults;
                    return results == null ? null : results.SearchQuery.FindByQueryString(QueryString);
                }
                // Stores only the key, so a row from another data set links to whatever query of
                // the same text this set holds.
                set { QueryString = value == null ? null : value.QueryString; }
            }

            public FoundAsupRow[] GetFoundAsupRows()
            {
                // Scans every ASUP row and compares SYS_ID by ordinal string equality. A table
                // outside an AsupSearchResults gives an empty array.
                var results = Table.DataSet as AsupSearchResults;
                // RowState is tested first so that && stops before SYS_ID is read from a deleted
                // row.
                return results == null ? new FoundAsupRow[0]
                    : results.FoundAsup.Where(a => a.RowState != DataRowState.Deleted && a.SYS_ID == SYS_ID).ToArray();
            }
        }

        public class FoundAsupDataTable : Table<FoundAsupRow>
        {
            public FoundAsupDataTable() : base("FoundAsup")
            {
                AsupIdentifierColumn = AddColumn("AsupIdentifier", typeof(string));
                SYS_IDColumn = AddColumn("SYS_ID", typeof(string));
                DateColumn = AddColumn("Date", typeof(DateTime));
                SubjectColumn = AddColumn("Subject", typeof(string));
                AsupBrowseUrlColumn = AddColumn("AsupBrowseUrl", typeof(string));
                AsupFetchUrlColumn = AddColumn("AsupFetchUrl", typeof(string));
                MatchingPartnerAsupIdentifierColumn = AddColumn("MatchingPartnerAsupIdentifier", typeof(string));
                // One row per ASUP identifier. SYS_ID here points at FoundSystem, and
                // MatchingPartnerAsupIdentifier points at another row of this table.
                PrimaryKey = new[] { AsupIdentifierColumn };
            }

            public DataColumn AsupIdentifierColumn { get; private set; }
            public DataColumn SYS_IDColumn { get; private set; }
            public DataColumn DateColumn { get; private set; }
            public DataColumn SubjectColumn { get; private set; }
            public DataColumn AsupBrowseUrlColumn { get; private set; }
            public DataColumn AsupFetchUrlColumn { get; private set; }
            public DataColumn MatchingPartnerAsupIdentifierColumn { get; private set; }

            protected override DataTable CreateInstance() { return new FoundAsupDataTable(); }
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) { return new FoundAsupRow(builder); }

            public FoundAsupRow NewFoundAsupRow() { return (FoundAsupRow)NewRow(); }
            public void AddFoundAsupRow(FoundAsupRow row) { Rows.Add(row); }
            public FoundAsupRow FindByAsupIdentifier(string asupIdentifier) { return (FoundAsupRow)Rows.Find(asupIdentifier); }
        }

        public class FoundAsupRow : DataRow
        {
            internal FoundAsupRow(DataRowBuilder builder) : base(builder) { }
            FoundAsupDataTable T { get { return (FoundAsupDataTable)Table; } }

            string Get(DataColumn c) { return this[c] as string; }
            void Set(DataColumn c, string v) { this[c] = (object)v ?? DBNull.Value; }

            public string AsupIdentifier { get { return Get(T.AsupIdentifierColumn); } set { Set(T.AsupIdentifierColumn, value); } }
            public string SYS_ID { get { return Get(T.SYS_IDColumn); } set { Set(T.SYS_IDColumn, value); } }
            /// <summary>
            /// Date has no null handling: reading it before it is set casts DBNull and throws. Its
            /// values also feed LastSeen through the relation.
            /// </summary>
            public DateTime Date { get { return (DateTime)this[T.DateColumn]; } set { this[T.DateColumn] = value; } }
            public string Subject { get { return Get(T.SubjectColumn); } set { Set(T.SubjectColumn, value); } }
            public string AsupBrowseUrl { get { return Get(T.AsupBrowseUrlColumn); } set { Set(T.AsupBrowseUrlColumn, value); } }
            public string AsupFetchUrl { get { return Get(T.AsupFetchUrlColumn); } set { Set(T.AsupFetchUrlColumn, value); } }
            public string MatchingPartnerAsupIdentifier { get { return Get(T.MatchingPartnerAsupIdentifierColumn); } set { Set(T.MatchingPartnerAsupIdentifierColumn, value); } }

            public bool IsSubjectNull() { return IsNull(T.SubjectColumn); }

            /// <summary>The system row with this ASUP's SYS_ID, in this row's data set.</summary>
            public FoundSystemRow FoundSystemRow
            {
                get
                {
                    var results = Table.DataSet as AsupSearchResults;
                    // Found by key search; it is null when no system has this SYS_ID or when the
                    // table is outside an AsupSearchResults.
                    return results == null ? null : results.FoundSystem.FindBySYS_ID(SYS_ID);
                }
                set { SYS_ID = value == null ? null : value.SYS_ID; }
            }

            /// <summary>The row named by MatchingPartnerAsupIdentifier, in this row's table.</summary>
            public FoundAsupRow PartnerAsup
            {
                get
                {
                    string partner = MatchingPartnerAsupIdentifier;
                    // Looks only in this table, so an unset partner, or one whose row is absent,
                    // gives null.
                    return partner == null ? null : T.FindByAsupIdentifier(partner);
                }
                // Stores only the identifier. The link is one-way, and the partner row's own
                // partner column is not changed.
                set { MatchingPartnerAsupIdentifier = value == null ? null : value.AsupIdentifier; }
            }

            public AsupSectionRow[] GetAsupSectionRows()
            {
                var results = Table.DataSet as AsupSearchResults;
                // Works the same way as GetFoundAsupRows: deleted rows are skipped and identifiers
                // are matched by ordinal equality.
                return results == null ? new AsupSectionRow[0]
                    : results.AsupSection.Where(s => s.RowState != DataRowState.Deleted && s.AsupIdentifier == AsupIdentifier).ToArray();
            }

            /// <summary>Sets the text of a section, adding the section row if needed.</summary>
            public string this[string sectionName]
            {
                set
                {
                    // The direct cast requires the row's table to sit in an AsupSearchResults;
                    // otherwise this setter throws instead of doing nothing.
                    var sections = ((AsupSearchResults)Table.DataSet).AsupSection;
                    AsupSectionRow row = sections.FindByAsupIdentifierSection(AsupIdentifier, sectionName);
                    // Example: asup["sysconfig"] = "x" adds the row (A1, sysconfig, "x"); setting
                    // it again to "y" finds that row and changes only Contents.
                    if (row == null)
                    {
                        row = sections.NewAsupSectionRow();
                        row.AsupIdentifier = AsupIdentifier;
                        row.Section = sectionName;
                        sections.AddAsupSectionRow(row);
                    }
                    // A null value stores DBNull, which marks the section as not loaded while
                    // keeping its row.
                    row.Contents = value;
                }
            }

            /// <summary>The loaded sections, for the parser.</summary>
            public AsupContents Contents
            {
                get
                {
                    // Each read builds a new object, so changes made to it are not written back to
                    // the section rows.
                    var contents = new AsupContents(AsupIdentifier);
                    foreach (AsupSectionRow section in GetAsupSectionRows())
                    {
                        // Only loaded sections are added, keyed by section name; unloaded ones are
                        // left out rather than passed on as null.
                        if (!section.IsContentsNull()) contents.SectionContents[section.Section] = section.Contents;
                    }
                    return contents;
                }
            }
        }

        public class AsupSectionDataTable : Table<AsupSectionRow>
        {
            public AsupSectionDataTable() : base("AsupSection")
            {
                AsupIdentifierColumn = AddColumn("AsupIdentifier", typeof(string));
                SectionColumn = AddColumn("Section", typeof(string));
                ContentsColumn = AddColumn("Contents", typeof(string));
                // The key has two columns: one row per section name per ASUP, so the same section
                // name can appear under many ASUPs.
                PrimaryKey = new[] { AsupIdentifierColumn, SectionColumn };
            }

            public DataColumn AsupIdentifierColumn { get; private set; }
            public DataColumn SectionColumn { get; private set; }
            public DataColumn ContentsColumn { get; private set; }

            protected override DataTable CreateInstance() { return new AsupSectionDataTable(); }
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder) { return new AsupSectionRow(builder); }

            public AsupSectionRow NewAsupSectionRow() { return (AsupSectionRow)NewRow(); }
            public void AddAsupSectionRow(AsupSectionRow row) { Rows.Add(row); }
            public AsupSectionRow FindByAsupIdentifierSection(string asupIdentifier, string section)
            {
                // The key values must follow the PrimaryKey order, identifier first and section
                // second.
                return (AsupSectionRow)Rows.Find(new object[] { asupIdentifier, section });
            }
        }

        public class AsupSectionRow : DataRow
        {
            internal AsupSectionRow(DataRowBuilder builder) : base(builder) { }
            AsupSectionDataTable T { get { return (AsupSectionDataTable)Table; } }

            public string AsupIdentifier { get { return this[T.AsupIdentifierColumn] as string; } set { this[T.AsupIdentifierColumn] = value; } }
            public string Section { get { return this[T.SectionColumn] as string; } set { this[T.SectionColumn] = value; } }
            /// <summary>Null while the section is not loaded.</summary>
            public string Contents { get { return this[T.ContentsColumn] as string; } set { this[T.ContentsColumn] = (object)value ?? DBNull.Value; } }
            /// <summary>
            /// True when the section row exists but its text has not been loaded or was set to
            /// null.
            /// </summary>
            public bool IsContentsNull() { return IsNull(T.ContentsColumn); }
        }
    }
}
