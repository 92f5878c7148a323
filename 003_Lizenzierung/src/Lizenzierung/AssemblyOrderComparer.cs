/*
 * Orders loaded assemblies for a stable listing: by simple name, then version, then key pair
 * presence, then code base. Null sorts before any assembly, and the same reference compares equal
 * at once.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Reflection;

namespace Lizenzierung
{
  internal sealed class AssemblyOrderComparer : IComparer
  {
    public int Compare(object x, object y)
    {
      if (x == null)
      {
        if (y != null) return -1;
        return 0;
      }

      if (y == null)
        return 1;

      if (object.ReferenceEquals(x, y))
        return 0;

      Assembly xAssembly = x as Assembly;
      Assembly yAssembly = y as Assembly;

      AssemblyName xnm = xAssembly.GetName();
      AssemblyName ynm = yAssembly.GetName();

      int nullReference = xnm.Name.CompareTo(ynm.Name);
      if (nullReference != 0)
        return nullReference;

      nullReference = xnm.Version.CompareTo(ynm.Version);
      if (nullReference != 0)
        return nullReference;

      // A name without a key pair sorts before one that has it; if both or neither have one, the
      // code base decides.
      if (xnm.KeyPair == null && ynm.KeyPair != null)
        return -1;
      if (xnm.KeyPair != null && ynm.KeyPair == null)
        return 1;

      string xbase = xnm.CodeBase;
      string ybase = ynm.CodeBase;

      // A missing code base sorts first, and two missing code bases compare equal.
      if (xbase == null)
      {
        if (ybase != null) return -1; else return 0;
      }
      if (ybase == null) return 1;

      return xbase.CompareTo(ybase);
    }
  }
}
