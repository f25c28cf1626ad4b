// Stand-in for the Outlook program (reached late bound through CreateObject("Outlook.Application")):
// its contacts folder (GetDefaultFolder(10)) lists the contacts in OutlookContacts.txt beside the
// program, one contact a line, fields separated by tabs: full name, job title, e-mail address,
// primary, business and mobile telephone number (an empty or missing field is no value).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;

namespace Outlook
{
    [ProgId("Outlook.Application")]
    public class Application
    {
        public NameSpace Session { get; } = new NameSpace();
    }

    public class NameSpace
    {
        public const int olFolderContacts = 10;

        public MAPIFolder GetDefaultFolder(int FolderType)
        {
            if (FolderType != olFolderContacts) throw new NotSupportedException("Only the contacts folder (10) is kept.");
            string file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "OutlookContacts.txt");
            var items = new List<ContactItem>();
            if (File.Exists(file))
                foreach (string line in File.ReadAllLines(file).Where(l => l.Trim().Length > 0))
                    items.Add(new ContactItem(line.Split('\t')));
            return new MAPIFolder(new Items(items));
        }
    }

    public class MAPIFolder
    {
        internal MAPIFolder(Items items) { Items = items; }
        public Items Items { get; }
    }

    public class Items
    {
        private readonly List<ContactItem> list;
        internal Items(List<ContactItem> list) { this.list = list; }

        public int Count => list.Count;

        // Outlook collections count from 1.
        public ContactItem this[int index] => list[index - 1];
    }

    public class ContactItem
    {
        private readonly string[] fields;
        internal ContactItem(string[] fields) { this.fields = fields; }

        private string Field(int i) => i < fields.Length && fields[i].Trim().Length > 0 ? fields[i].Trim() : null;

        public string FullName => Field(0);
        public string Title => Field(1);
        public string Email1Address => Field(2);
        public string PrimaryTelephoneNumber => Field(3);
        public string BusinessTelephoneNumber => Field(4);
        public string MobileTelephoneNumber => Field(5);
    }
}
