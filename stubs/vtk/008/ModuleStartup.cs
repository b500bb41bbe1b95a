// Plain stand-in for the C++/CLI module start-up state of the native VTK layer (part 008), which
// 008_vtk/src/Module1.cs reads and writes: load reasons, start-up flags, the exit lists and the
// helper types they use. The real mixed-mode runtime is not available; nothing here starts a native module.
using System;

internal unsafe partial class Module1
{
    internal static uint __native_dllmain_reason = uint.MaxValue;
    internal static uint __native_vcclrit_reason = uint.MaxValue;
    internal static __enative_startup_state __native_startup_state;
    internal static bool om, op, ou, nz;
    internal static int oe, nu, oq;
    internal static Progress.State oh, oc, ok, nx;
    internal static delegate*<void>* pb, pc;
    internal static uint pa;
    internal static delegate*<void>* __onexitbegin_app_domain, __onexitend_app_domain;
    internal static uint __exit_list_size_app_domain;

    internal static bool tt() { return false; }
    internal static bool tu() { return false; }
    internal static void vc() { }
    internal static void bwy(void* block) { }

    internal enum __enative_startup_state { __uninitialized, __initializing, __initialized }

    internal static class Progress
    {
        internal enum State { NotLoading, Started, Finished }
    }

    internal struct ThisModule { }
}
