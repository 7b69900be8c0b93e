// Stand-in for the outside LogicNP.CryptoLicensing licence checker (CryptoLicense): it holds the
// validation key and the licence code but never finds a licence Valid, whatever key or code it is
// given; UserData is always empty.
namespace LogicNP.CryptoLicensing
{
	public enum LicenseStatus { NotValidated, Valid, InvalidSignature }

	public class CryptoLicense
	{
		public CryptoLicense(string validationKey)
		{
			ValidationKey = validationKey;
		}

		public string ValidationKey { get; }
		public string LicenseCode { get; set; }

		// NotValidated while there is no code; any code fails the signature check.
		public LicenseStatus Status
		{
			get { return string.IsNullOrEmpty(LicenseCode) ? LicenseStatus.NotValidated : LicenseStatus.InvalidSignature; }
		}

		public string UserData { get { return ""; } }
	}
}
