/*
 * Holds a five-part numeric version (major, minor, revision, build, generated) and orders it field
 * by field. Values come from plain ints, a copy of another version, a pre-split string array, or a
 * file name. From a file name, the version is read either from underscore-separated parts or from
 * the first five dot-separated parts. IsValid checks that a dotted string has exactly five integer
 * parts, and ToString writes the parts back with a chosen separator, dropping the last part when
 * it is zero. CompareTo, Equals and the comparison operators all compare the same five fields in
 * the same order, so sorting and equality agree.
 */
using System;
using System.Linq;

namespace Tracker.Data.Install
{
    /// <summary>
    /// Generated version based on the format MajorVersion.MinorVersion.SvnRevision.SvnBuild.GeneratedIdentifier
    /// </summary>
    class GeneratedVersion:IComparable<GeneratedVersion>
    {
		/// <summary>
		/// Every part starts at zero, so any part that is not supplied or not parsed stays zero.
		/// </summary>
		int _major = 0;
		int _minor = 0;
		int _revision = 0;
		int _build = 0;
		int _generated = 0;

		public GeneratedVersion()
		{

		}

        /// <summary>
        /// Chains to the empty constructor and leaves Generated at zero.
        /// </summary>
        public GeneratedVersion(int major, int minor, int revision, int build) : this()
		{
            _major = major;
            _minor = minor;
            _revision = revision;
            _build = build;
		}

        public GeneratedVersion(int major, int minor,int revision, int build, int generated) : this(major, minor, revision,build)
		{
            _generated = generated;
		}

		/// <summary>
		/// Copies all five fields from another instance, so the argument must not be null.
		/// </summary>
		public GeneratedVersion(GeneratedVersion version)
		{
			_build = version._build;
			_generated = version._generated;
			_major = version._major;
            _minor = version._minor;
            _revision = version._revision;
		}

		/// <summary>
		/// Reads up to the first five entries in order and ignores any extra ones. A missing entry
		/// leaves its field at zero, and an entry that fails int.TryParse also sets its field to
		/// zero, so {"2","x","7"} gives 2.0.7.0.
		/// </summary>
		public GeneratedVersion(string[] versionSplit) : this()
		{
			if (versionSplit.Length > 0)
                int.TryParse(versionSplit[0], out _major);
            if (versionSplit.Length > 1)
                int.TryParse(versionSplit[1], out _minor);
            if (versionSplit.Length > 2)
                int.TryParse(versionSplit[2], out _revision);
			if (versionSplit.Length > 3)
				int.TryParse(versionSplit[3], out _build);
			if (versionSplit.Length > 4)
				int.TryParse(versionSplit[4], out _generated);
		}

		public static bool IsValid(string v)
		{
			if (string.IsNullOrEmpty(v))
				return false;
			else
			{
				string[] vArray = v.Split('.');
				if (vArray.Length == 5)
				{
					foreach (string vv in vArray)
					{
						int i;
						if (!int.TryParse(vv, out i))
							return false;
					}
					return true;
				}
				else
					return false;
			}
		}

        /// <summary>
        /// Version can be stored in a file name
        /// </summary>
        /// <param name="fileName"></param>
        public GeneratedVersion(string fileName)
        {            
			// Any exception thrown while parsing is swallowed, which leaves whatever fields were
			// already set.
			try
			{
                string[] versionInFileName;
				// For names with underscores, the version sits in the dot part just before the
				// extension, or in the whole name when there is no dot.
				if (fileName.Contains("_"))
                {
                    // For example, "app.1_2_300_4_7.sql" splits into three dot parts; the second
                    // to last, "1_2_300_4_7", gives 1.2.300.4.7.
                    string[] fileNameParts = fileName.Split('.');
                    if (fileNameParts.Length >= 1)
                    {
                        string[] versionSplit = null;
                        if (fileNameParts.Length == 1)
                            versionSplit = fileNameParts[0].Split('_');
                        else
                            versionSplit = fileNameParts[fileNameParts.Length - 2].Split('_');

                        // Fewer than five underscore parts falls through to the -45 assignment
                        // below.
                        if (versionSplit.Length >= 5)
                        {
                            if (versionSplit.Length > 0)
                                int.TryParse(versionSplit[0], out _major);
                            if (versionSplit.Length > 1)
                                int.TryParse(versionSplit[1], out _minor);
                            if (versionSplit.Length > 2)
                                int.TryParse(versionSplit[2], out _revision);
                            if (versionSplit.Length > 3)
                                int.TryParse(versionSplit[3], out _build);
                            if (versionSplit.Length > 4)
                                int.TryParse(versionSplit[4], out _generated);
                            return;
                        }
                    }
                    // An underscore name without five underscore parts sets Major to -45 and
                    // leaves the other parts at zero. The dot-separated path below is not tried
                    // for these names.
                    _major = -45;
                    return;
                }
                // Without underscores, the first five dot parts are used, so "1.2.3.4.5.sql" gives
                // 1.2.3.4.5; a name with fewer than five parts leaves every field at zero.
                versionInFileName = fileName.Split('.');

			    if (versionInFileName.Length >= 5)
			    {					
                    if (versionInFileName.Length > 0)
                        int.TryParse(versionInFileName[0], out _major);
                    if (versionInFileName.Length > 1)
                        int.TryParse(versionInFileName[1], out _minor);
                    if (versionInFileName.Length > 2)
                        int.TryParse(versionInFileName[2], out _revision);
                    if (versionInFileName.Length > 3)
                        int.TryParse(versionInFileName[3], out _build);
                    if (versionInFileName.Length > 4)
                        int.TryParse(versionInFileName[4], out _generated);

			    }
			}
			catch
			{}
        }

		/// <summary>
		/// Incremental number representing a major release
		/// </summary>
		public int Major
        {
			get { return  _major;}
			set {  _major = value;}
        }

		/// <summary>
		/// Sub release level
		/// </summary>
		public int Minor
        {
			get { return  _minor;}
			set {  _minor = value;}
        }

		/// <summary>
		/// Svn revision
		/// </summary>
		public int Revision
		{
			get { return  _revision;}
			set {  _revision = value;}
		}

		/// <summary>
		/// Svn build number
		/// </summary>
		public int Build
        {
			get { return  _build;}
			set {  _build = value;}
        }


		/// <summary>
		/// Generated identifier of the version
		/// </summary>
		public int Generated
        {
			get { return  _generated;}
			set {  _generated = value;}
        }

		public int CompareTo(GeneratedVersion other)
		{
			if (this.Major != other.Major)
				return this.Major.CompareTo(other.Major);
			else if (this.Minor != other.Minor)
				return this.Minor.CompareTo(other.Minor);
            else if (this.Revision != other.Revision)
                return this.Revision.CompareTo(other.Revision);
			else if (this.Build != other.Build)
				return this.Build.CompareTo(other.Build);
			else if (this.Generated != other.Generated)
				return this.Generated.CompareTo(other.Generated);
			else
				return 0;			
		}

		/// <summary>
		/// The is test fails for null as well as for other types, so both return false before the
		/// cast.
		/// </summary>
		public override bool Equals(object obj)
		{
			if (!(obj is GeneratedVersion))
				return false;
			else
			{
				GeneratedVersion other = obj as GeneratedVersion;
				return other.Build == this.Build &&
						other.Generated == this.Generated &&
						other.Major == this.Major &&
						other.Minor == this.Minor &&
						other.Revision == this.Revision;
			}
		}

		/// <summary>
		/// The hash comes from the dotted text. Equal versions produce the same text, so they share
		/// a hash even though a zero Generated is left out of the text.
		/// </summary>
		public override int GetHashCode()
		{
			return this.ToString(".").GetHashCode();
		}		

		/// <summary>
		/// For example, 1,2,3,4 with Generated 0 and separator "_" gives "1_2_3_4", and with
		/// Generated 5 it gives "1_2_3_4_5".
		/// </summary>
		public string ToString(string separator)
		{
			var name = Major + separator + Minor + separator + Revision + separator + Build;
			if (Generated != 0)
				name += separator + Generated;
			return name;
		}

		public override string ToString()
		{
			return ToString(".");
        }

        /// <summary>
        /// If either operand is null the result is false, so null is neither less nor greater than
        /// any value. Otherwise it walks the fields in the same order as CompareTo.
        /// </summary>
        public static bool operator <(GeneratedVersion r1, GeneratedVersion r2)
        {
            //compare
            if (ReferenceEquals(r1, null) && ReferenceEquals(r2, null))
                return false;
            else if (ReferenceEquals(r1, null) ^ ReferenceEquals(r2, null))
                return false;
            else if (r1.Major < r2.Major)
                return true;
            else if (r1.Major > r2.Major)
                return false;
            else if (r1.Minor < r2.Minor)
                return true;
            else if (r1.Minor > r2.Minor)
                return false;
            else if (r1.Revision < r2.Revision)
                return true;
            else if (r1.Revision > r2.Revision)
                return false;
            else if (r1.Build < r2.Build)
                return true;
            else if (r1.Build > r2.Build)
                return false;
            else if (r1.Generated < r2.Generated)
                return true;
			else if (r1.Generated > r2.Generated)
				return false;
            //version is exactly the same
            else
                return false;
        }

        /// <summary>
        /// Mirrors operator &lt;, with null handled the same way and each field test reversed.
        /// </summary>
        public static bool operator >(GeneratedVersion r1, GeneratedVersion r2)
        {

            //compare
            if (ReferenceEquals(r1, null) && ReferenceEquals(r2, null))
                return false;
            else if (ReferenceEquals(r1, null) ^ ReferenceEquals(r2, null))
                return false;
            if (r1.Major > r2.Major)
                return true;
            else if (r1.Major < r2.Major)
                return false;
            else if (r1.Minor > r2.Minor)
                return true;
            else if (r1.Minor < r2.Minor)
                return false;
            else if (r1.Revision > r2.Revision)
                return true;
            else if (r1.Revision < r2.Revision)
                return false;
            else if (r1.Build > r2.Build)
                return true;
            else if (r1.Build < r2.Build)
                return false;
            else if (r1.Generated > r2.Generated)
                return true;
            else if (r1.Generated < r2.Generated)
                return false;			
            //version is exactly the same
            else
                return false;
        }

        /// <summary>
        /// Two nulls are equal and a single null is unequal. Otherwise the versions are equal only
        /// when neither &lt; nor &gt; holds, meaning all five fields match. Null checks here use
        /// ReferenceEquals, because writing r1 == null would call this operator again.
        /// </summary>
        public static bool operator ==(GeneratedVersion r1, GeneratedVersion r2)
        {
            //compare
            if (ReferenceEquals(r1, null) && ReferenceEquals(r2, null))
                return true;
            else if (ReferenceEquals(r1, null) ^ ReferenceEquals(r2, null))
                return false;
            else if (r1 < r2)
                return false;
            else if (r1 > r2)
                return false;
            //only return true if equal
            else
                return true;
        }

        /// <summary>
        /// Returns the exact negation of operator == for every combination of null and non-null
        /// operands.
        /// </summary>
        public static bool operator !=(GeneratedVersion r1, GeneratedVersion r2)
        {
            //compare
            if (ReferenceEquals(r1, null) && ReferenceEquals(r2, null))
                return false;
            else if (ReferenceEquals(r1, null) ^ ReferenceEquals(r2, null))
                return true;
            else if (r1 < r2)
                return true;
            else if (r1 > r2)
                return true;
            //only return false if equal
            else
                return false;
        }
    }
}
