/*
 * Holds a flat set of settings fields that callers read and write directly, with a constructor
 * giving a partial default state, a shallow copy and a reset. After the constructor, every string
 * outside Size through Batch is still null. After ResetAll, every string is empty and every number
 * and flag is back at its default. Code that must never see a null string should therefore call
 * ResetAll first.
 */
namespace App.Settings
{
	internal class ClinicSettings {
		internal int Version, Position;
		internal string Label, Comment, Code, Notes, Region, Tag, Owner, Source, Target, Prefix, Suffix, Summary, Description, Reference, Location, Contact, Phone, Email, Street, City, PostalCode;
		internal decimal Price, Discount;
		internal string Total, Currency, Unit, Group, Kind, Status;
		internal bool IsActive, IsLocked;
		internal decimal Weight;
		internal string Color, Size, Material, Brand, Model, Serial, Batch, Stage, Priority, Category, Genre, Edition, Format, Language, Author, Publisher, Isbn, Barcode, Sku;

		public ClinicSettings() {
			Version = 1;
			Price = default;
			Discount = default;
			IsActive = false;
			IsLocked = false;
			Weight = default;
			Size = "";
			Material = "";
			Brand = "";
			Model = "";
			Serial = "";
			Batch = "";
		}

		/// <summary>
		/// The copy shares no mutable state with the original, because every field is a value type
		/// or an immutable string.
		/// </summary>
		internal ClinicSettings Duplicate() {
			ClinicSettings f = (ClinicSettings)MemberwiseClone();
			return f;
		}

		internal void ResetAll() {
			Version = 1;
			Position = 0;
			Label = "";
			Comment = "";
			Code = "";
			Notes = "";
			Region = "";
			Tag = "";
			Owner = "";
			Source = "";
			Target = "";
			Prefix = "";
			Suffix = "";
			Summary = "";
			Description = "";
			Reference = "";
			Location = "";
			Contact = "";
			Phone = "";
			Email = "";
			Street = "";
			City = "";
			PostalCode = "";
			Price = default;
			Discount = default;
			Total = "";
			Currency = "";
			Unit = "";
			Group = "";
			Kind = "";
			Status = "";
			IsActive = false;
			IsLocked = false;
			Weight = default;
			Color = "";
			Size = "";
			Material = "";
			Brand = "";
			Model = "";
			Serial = "";
			Batch = "";
			Stage = "";
			Priority = "";
			Category = "";
			Genre = "";
			Edition = "";
			Format = "";
			Language = "";
			Author = "";
			Publisher = "";
			Isbn = "";
			Barcode = "";
			Sku = "";
		}
	}
}
