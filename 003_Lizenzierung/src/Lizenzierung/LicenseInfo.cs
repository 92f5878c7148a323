/*
 * Holds the state of one license check, such as flags, owner, keys, expiration and warning and
 * error lists, mostly exposed through properties. Calling Lock seals the object. After that, the
 * guarded setters for explicit file, offline, activated, persistent, renewable and owner throw a
 * LicenseException, while the internal Activate can still set the activated flag. Persistent and
 * renewable only count, and can only be set, once the license is activated, so activation must
 * come first.
 */
namespace Lizenzierung {
    using System;
    using System.ComponentModel;
    internal sealed class LicenseInfo{internal bool IsSealed;internal LicenseOptions Provider;internal int OverrideState;internal BlendFunction Policy;internal bool Offline;internal string[]
     Features;internal bool Trial;internal bool Activated;internal bool Persistent;internal bool Renewable;internal bool Hidden;internal bool Silent;internal bool LegacyMode;
    /// <summary>
    /// Keys caches the array built from Aliases; null means it must be rebuilt on the next AllKeys
    /// read.
    /// </summary>
    internal string[] Keys=null;internal StringList Aliases=new StringList();internal MessageList Warnings=new MessageList();internal MessageList Errors=new MessageList();internal bool Transient;internal bool Metered;
    /// <summary>
    /// DateTime.MinValue in Expiration means no expiration has been set.
    /// </summary>
    internal bool Marked;internal string Owner;internal DateTime Expiration=DateTime.MinValue;internal DateTime ExpirationSyncTime=DateTime.MinValue;internal bool Shared;
    /// <summary>
    /// OverrideState stays 0 until OverrideEnabled is written, then holds 1 for true or -1 for
    /// false, so an unset state is told apart from both values.
    /// </summary>
    internal ActivationRecord Activation;internal RenewalRecord Renewal;public LicenseInfo(){}public LicenseOptions Options{get{return Provider;}set{Provider=value;}}public bool OverrideEnabled{set{OverrideState=value==true?1:-1;}}
    /// <summary>
    /// The policy is write-once: a second assignment throws unless the same instance is passed
    /// again, compared by reference.
    /// </summary>
    [EditorBrowsable(EditorBrowsableState.Advanced)]
    [Obsolete("You should use the standard license resolution features. Please read http://docs.example/explicit-license-file-obsolete before using this property.")]
    public BlendFunction ExplicitLicenseFile{get{return Policy;}set{if (IsSealed||(Policy!=null&&(object)Policy!=(object)value))
     throw new LicenseException(StringTable.Get(569),new object[]{StringTable.Get(414)});Policy=value;}}[EditorBrowsable(EditorBrowsableState.Advanced)]public bool IsOffline{get{return Offline;}
    set{if (IsSealed)throw new LicenseException(StringTable.Get(569),new object[]{StringTable.Get(749)});Offline=value;}}public String[] FeatureList{get{return Features;}set{Features=value;}}public bool IsTrial{get{return Trial;}
    set{Trial=value;}}public bool IsActivated{get{return Activated;}set{if (IsSealed)throw new LicenseException(StringTable.Get(569),new object[]{StringTable.Get(732)});Activated=value;}}public bool IsPersistent{get{return Persistent&&Activated;}
    // Setting this before activation throws, and the getter reports false while not activated even
    // if true was stored.
    set{if (IsSealed)throw new LicenseException(StringTable.Get(569),new object[]{StringTable.Get(750)});if (!Activated)throw new LicenseException(StringTable.Get(751));Persistent=value;}}public bool IsRenewable{get{return Renewable&&Activated;}
    set{if (IsSealed)throw new LicenseException(StringTable.Get(569),new object[]{StringTable.Get(752)});if (!Activated)throw new LicenseException(StringTable.Get(751));Renewable=value;}}[EditorBrowsable(EditorBrowsableState.Never)]
    public bool IsHidden{get{return Hidden;}set{Hidden=value;}}public bool IsSilent{get{return Silent;}set{Silent=value;}}[Obsolete("This was a legacy option to enable old behavior that is no longer used by DeployLX. Property has no effect.")]
    public bool UseLegacyMode{get{return LegacyMode;}set{LegacyMode=value;}}public String[] AllKeys{get{if (Keys!=null)return Keys;Keys=new String[Aliases.Count];Aliases.CopyTo(Keys,0);return Keys;}}public MessageList WarningMessages{get{return Warnings;}}
    public MessageList ErrorMessages{get{return Errors;}}public bool IsTransient{get{return Transient;}set{Transient=value;}}public bool IsMetered{get{return Metered;}set{Metered=value;}}public bool IsMarked{get{return Marked;}set{Marked=value;}}
    /// <summary>
    /// The owner is also write-once, but here strings are compared by value, so assigning an equal
    /// name again is allowed.
    /// </summary>
    public string OwnerName{get{return Owner;}set{if (IsSealed||(Owner!=null&&Owner!=value))throw new LicenseException(StringTable.Get(569),new object[]{StringTable.Get(753)});Owner=value;}}public bool IsShared{get{return Shared;}set{Shared=value;}}
    /// <summary>
    /// A MinValue expiration is returned unchanged. The setter converts to UTC, rejects any time
    /// earlier than now, and records when it was set in ExpirationSyncTime.
    /// </summary>
    public DateTime ExpirationTime{get{if (Expiration==DateTime.MinValue)return Expiration;return Expiration+(DateTime.UtcNow-ExpirationSyncTime);}set{value=value.ToUniversalTime();if (value<DateTime.UtcNow)
    throw new LicenseException(StringTable.Get(746));Expiration=value;ExpirationSyncTime=DateTime.UtcNow;}}public ActivationRecord ActivationInfo{get{return Activation;}set{Activation=value;}}public RenewalRecord RenewalInfo{get{return Renewal;}set{Renewal=value;}}public void AddKey(string key){ArgumentGuard.NotNull((object)key,StringTable.Get(748));
    // Clearing the cache makes the next AllKeys read copy every alias, so after two AddKey calls
    // it returns a two-element array.
    Keys=null;Aliases.Add(key);}[EditorBrowsable(EditorBrowsableState.Never)]public void Lock(){IsSealed=true;}internal void Activate(){Activated=true;}}
}
