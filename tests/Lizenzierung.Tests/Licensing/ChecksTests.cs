/*
 * Exercises the licence checks one class at a time: address ordering and IP ranges, the IP range
 * licence, type restrictions, a feature's end date, background validation threads and the locking
 * of licence information. Each test builds its own objects, mostly through the Context helper. It
 * then asserts on the ConnectionState or ValidationOutcome that Evaluate and Execute return, so no
 * test depends on another's state.
 */
using System;
using System.Net;
using System.Threading;
using Xunit;

namespace Lizenzierung.Tests.Licensing
{
	// The checks that a licence rests on: IP ranges, type restrictions, the validity period,
	// background validations and the locking of licence information.
	public class ChecksTests
	{
		/// <summary>
		/// Builds a context with a null first argument, the given type (which may be null) and the
		/// addresses parsed with IPAddress.Parse. Context(null) passes no addresses at all, since
		/// the null binds to the type.
		/// </summary>
		private static EvaluationContext Context(Type type, params string[] addresses)
		{
			return new EvaluationContext(null, type, Array.ConvertAll(addresses, IPAddress.Parse));
		}

		[Fact]
		public void AddressesCompareByFamilyThenBytes()
		{
			Assert.True(IpRangeLicense.CompareAddresses(IPAddress.Parse("10.0.0.2"), IPAddress.Parse("10.0.1.1")) < 0);
			// An IPv4 address sorts before an IPv6 one, whatever their bytes are.
			Assert.True(IpRangeLicense.CompareAddresses(IPAddress.Parse("10.0.0.2"), IPAddress.Parse("::1")) < 0);
			Assert.Equal(0, IpRangeLicense.CompareAddresses(IPAddress.Parse("10.0.0.2"), IPAddress.Parse("10.0.0.2")));
			// A null address sorts below any address.
			Assert.True(IpRangeLicense.CompareAddresses(null, IPAddress.Parse("10.0.0.2")) < 0);
		}

		[Fact]
		public void RangeContainsItsBoundsOnly()
		{
			// The bounds are given high first, and both are still expected to be inside, so the
			// constructor accepts either order.
			IpRange range = new IpRange(IPAddress.Parse("10.0.0.9"), IPAddress.Parse("10.0.0.1"));
			Assert.True(range.Contains(IPAddress.Parse("10.0.0.1")));
			Assert.True(range.Contains(IPAddress.Parse("10.0.0.9")));
			Assert.False(range.Contains(IPAddress.Parse("10.0.0.10")));
			Assert.False(range.Contains(IPAddress.Parse("::1")));
			// Bounds of different address families are refused with a LicenseException.
			Assert.Throws<LicenseException>(() => new IpRange(IPAddress.Parse("10.0.0.1"), IPAddress.Parse("::1")));
		}

		[Fact]
		public void IpRangeLicenseDeniesOtherAddresses()
		{
			IpRangeLicense license = new IpRangeLicense();
			// With no ranges, the licence denies every address.
			Assert.Equal(ConnectionState.None, license.Evaluate(Context(null, "10.0.0.5")));
			license.RangeCollection.Add(new IpRange(IPAddress.Parse("10.0.0.1"), IPAddress.Parse("10.0.0.9")));
			EvaluationContext outside = Context(null, "192.168.1.5");
			Assert.Equal(ConnectionState.None, license.Evaluate(outside));
			// Execute turns the refusal into Denied and leaves exactly one record in the context.
			Assert.Equal(ValidationOutcome.Denied, license.Execute(outside));
			Assert.Equal(1, outside.Records.Count);
			// One address inside a range is enough, even when another given address is outside.
			Assert.Equal(ConnectionState.Completed, license.Evaluate(Context(null, "192.168.1.5", "10.0.0.5")));
		}

		[Fact]
		public void TypeRestrictionMatchesTheTypeOrItsBaseTypes()
		{
			TypeRestriction restriction = new TypeRestriction();
			// A plain full name matches the type and every type derived from it; a type that is
			// not derived, or a null type, does not pass.
			restriction.Filter[0] = typeof(Exception).FullName;
			Assert.Equal(ConnectionState.Completed, restriction.Evaluate(Context(typeof(ArgumentException))));
			Assert.NotEqual(ConnectionState.Completed, restriction.Evaluate(Context(typeof(string))));
			Assert.NotEqual(ConnectionState.Completed, restriction.Evaluate(Context(null)));

			// With a leading '!', the named type itself still passes but a type derived from it no
			// longer does.
			restriction.Filter[0] = "!" + typeof(Exception).FullName;
			Assert.NotEqual(ConnectionState.Completed, restriction.Evaluate(Context(typeof(ArgumentException))));
			Assert.Equal(ConnectionState.Completed, restriction.Evaluate(Context(typeof(Exception))));

			// An assembly-qualified name matches too, but only when its assembly part names the
			// type's own assembly; 'Other' does not.
			restriction.Filter[0] = typeof(Exception).AssemblyQualifiedName;
			Assert.Equal(ConnectionState.Completed, restriction.Evaluate(Context(typeof(ArgumentException))));
			restriction.Filter[0] = typeof(Exception).FullName + ", Other";
			Assert.NotEqual(ConnectionState.Completed, restriction.Evaluate(Context(typeof(ArgumentException))));
		}

		[Fact]
		public void LicenseFeatureIsAvailableOnlyBeforeItsEndDate()
		{
			EvaluationContext context = Context(null);
			LicenseFeature feature = new LicenseFeature();
			// The end date is a string in the sortable 's' format, here one day in the past.
			feature.EndDate = DateTime.UtcNow.AddDays(-1).ToString("s");
			Assert.False(feature.IsAvailable(context));
			// An expired feature makes Execute return Final.
			Assert.Equal(ValidationOutcome.Final, feature.Execute(context));
			feature.EndDate = DateTime.UtcNow.AddDays(30).ToString("s");
			Assert.True(feature.IsAvailable(context));
			// A date that cannot be read counts as not available rather than throwing.
			feature.EndDate = "someday";
			Assert.False(feature.IsAvailable(context));
		}

		[Fact]
		public void CancelledOrFailedValidationIsNoSuccess()
		{
			EvaluationContext context = Context(null);
			// GetResult is expected to give the delegate's result even when it is called at once
			// after construction.
			ValidationThread done = new ValidationThread((c, r, a) => ConnectionState.Completed, context, true, null, null);
			Assert.Equal(ConnectionState.Completed, done.GetResult());

			ValidationThread failed = new ValidationThread((c, r, a) => { throw new InvalidOperationException(); }, context, true, null, null);
			// Polls until the failing delegate has run; its exception is then kept in Error, and
			// the result is anything but Completed.
			while (!failed.IsCompleted)
				Thread.Sleep(10);
			Assert.IsType<InvalidOperationException>(failed.Error);
			Assert.NotEqual(ConnectionState.Completed, failed.GetResult());

			// The delegate never returns, so this test can only finish if Cancel lets GetResult
			// return without waiting for it.
			ValidationThread blocked = new ValidationThread((c, r, a) => { Thread.Sleep(Timeout.Infinite); return ConnectionState.Completed; }, context, true, null, null);
			blocked.Cancel();
			Assert.NotEqual(ConnectionState.Completed, blocked.GetResult());
		}

		[Fact]
		public void LockedLicenseInfoRefusesChanges()
		{
			LicenseInfo info = new LicenseInfo();
			// A new LicenseInfo refuses to become persistent and refuses an expiry in the past.
			Assert.Throws<LicenseException>(() => info.IsPersistent = true);
			Assert.Throws<LicenseException>(() => info.ExpirationTime = DateTime.UtcNow.AddDays(-1));
			// Once the info is activated, IsPersistent may be set.
			info.IsActivated = true;
			info.IsPersistent = true;
			// After Lock, every setter tried here throws, and the value set before stays.
			info.Lock();
			Assert.Throws<LicenseException>(() => info.IsActivated = false);
			Assert.Throws<LicenseException>(() => info.OwnerName = "owner");
			Assert.Throws<LicenseException>(() => info.IsOffline = true);
			Assert.True(info.IsPersistent);
		}
	}
}
