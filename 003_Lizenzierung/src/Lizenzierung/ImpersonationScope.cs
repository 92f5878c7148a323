/*
 * Holds an optional Windows impersonation context and undoes it on Dispose; IsActive is true when
 * a context is stored or the flag is set.
 */
using System;
using System.Security.Principal;

namespace Lizenzierung
{
	internal sealed class ImpersonationScope : IDisposable{
	internal WindowsImpersonationContext ImpersonationContext;
	internal bool ImpersonationActive;
	public ImpersonationScope(){}
	public void Dispose(){if(ImpersonationContext!=null){ImpersonationContext.Undo();}
	GC.SuppressFinalize(this);}
	public bool IsActive{get{return(ImpersonationContext!=null || ImpersonationActive);}}}
}
