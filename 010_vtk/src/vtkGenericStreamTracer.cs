/*
 * Exposes a native stream-tracer object to managed code through the pointer held in the inherited
 * m_instance, with no managed state of its own. Every method passes that pointer through
 * Module1.ih and throws ApplicationException if the result is zero, then forwards to a single
 * Module1 entry point and converts the result. Settings come in value-and-unit groups: maximum
 * propagation and the minimum, maximum and initial integration step. Each group has a value
 * getter, a unit getter, value-only and unit-plus-value setters, and named unit setters. Objects
 * handed in (source, integrator, inputs, interpolator prototype) cross only as native pointers,
 * and no reference to their managed wrappers is kept.
 */
namespace vtk {
  public class vtkGenericStreamTracer: vtkPolyDataAlgorithm {
    public unsafe string GetClassName(){
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      // The same ih-then-zero check opens every instance method below, so a wrapper whose pointer
      // fails the check throws before reaching any native call.
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      sbyte* ret;
      ret = global::Module1.fi((global::vtkObjectBase*)arg0);
      System.IntPtr ip1 = new System.IntPtr((void*)ret);
      // The native text is copied into a new managed string by ANSI decoding, and a zero pointer
      // yields null. The native buffer is neither owned nor freed here.
      return System.Runtime.InteropServices.Marshal.PtrToStringAnsi(ip1);
    }
    public unsafe vtkGenericStreamTracer NewInstance(){
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkGenericStreamTracer* ret;
      ret = global::Module1.ii(arg0);
      System.IntPtr op0 = new System.IntPtr((void*)ret);
      // The new wrapper gets bConst false and is a separate managed object; nothing links it to
      // this instance.
      return new vtkGenericStreamTracer(op0, false);
    }
    public unsafe static vtkGenericStreamTracer SafeDownCast(vtkObject o) {
      global::vtkObject* arg0;
      System.IntPtr ip0 = o.GetNativePointer();
      // A null o throws NullReferenceException on GetNativePointer. Only the ez result is checked
      // before it is passed on to ih and wrapped.
      arg0 = global::Module1.ez((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkGenericStreamTracer* ret;
      ret = global::Module1.ih((global::vtkObjectBase*)arg0);
      System.IntPtr op0 = new System.IntPtr((void*)ret);
      return new vtkGenericStreamTracer(op0, false);
    }
    public unsafe void SetSource(vtkDataSet source) {
      global::vtkGenericStreamTracer* arg0;
      global::vtkDataSet* arg1;
      // The argument's pointer is checked before this instance's pointer, so a bad source throws
      // first and jg is never reached. A null source throws NullReferenceException here.
      System.IntPtr ip0 = source.GetNativePointer();
      arg1 = global::Module1.ie((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg1){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      System.IntPtr ip1 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip1.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Only the native pointers reach jg; the managed source wrapper is not stored, so GetSource
      // later builds a fresh wrapper rather than returning this object.
      global::Module1.jg(arg0, arg1);
    }
    public unsafe vtkDataSet GetSource() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::vtkDataSet* ret;
      ret = global::Module1.jh(arg0);
      System.IntPtr op0 = new System.IntPtr((void*)ret);
      // Each call makes a new vtkDataSet wrapper with bConst false around the pointer from jh, so
      // two calls give two distinct managed objects.
      return new vtkDataSet(op0, false);
    }
    public unsafe void SetIntegrator(vtkInitialValueProblemSolver arg0) {
      global::vtkGenericStreamTracer* arg1;
      global::vtkInitialValueProblemSolver* arg2;
      // Same order as SetSource: the integrator argument is checked through ig before the
      // instance, and ji receives both typed pointers.
      System.IntPtr ip0 = arg0.GetNativePointer();
      arg2 = global::Module1.ig((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg2){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      System.IntPtr ip1 = this.m_instance;
      arg1 = global::Module1.ih((global::vtkObjectBase*)ip1.ToPointer());
      if(0==(nint)arg1){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.ji(arg1, arg2);
    }
    public unsafe void SetIntegratorType(int type) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The int passes to jj unchanged; no range check happens on the managed side, so the
      // accepted values are whatever the native side takes.
      global::Module1.jj(arg0, type);
    }
    public unsafe int GetIntegratorType() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      int ret;
      ret = global::Module1.jk(arg0);
      return ret;
    }
    public unsafe void SetIntegratorTypeToRungeKutta2() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The three named RungeKutta setters each call their own entry point (ij, ik, il) and take
      // no argument, so they need no int code from the caller.
      global::Module1.ij(arg0);
    }
    public unsafe void SetIntegratorTypeToRungeKutta4() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.ik(arg0);
    }
    public unsafe void SetIntegratorTypeToRungeKutta45() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.il(arg0);
    }
    public unsafe void SetMaximumPropagation(double max) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // This overload sends only the value, so the unit stays whatever was last set through
      // SetMaximumPropagationUnit or a named unit setter.
      global::Module1.jl(arg0, max);
    }
    public unsafe void SetMaximumPropagation(int unit, double max) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The same Module1.jl name takes three arguments here, and the overload is chosen by
      // argument count. Unit and value arrive in one call instead of two separate ones.
      global::Module1.jl(arg0, unit, max);
    }
    public unsafe void SetMaximumPropagationUnit(int unit) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The unit is passed as a bare int with no checking here, and the named ToTimeUnit,
      // ToLengthUnit and ToCellLengthUnit setters below give the same result without a number.
      global::Module1.jm(arg0, unit);
    }
    public unsafe int GetMaximumPropagationUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      int ret;
      ret = global::Module1.jn(arg0);
      return ret;
    }
    public unsafe double GetMaximumPropagation() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      double ret;
      // Returns only the number from jo; its meaning depends on GetMaximumPropagationUnit, so read
      // both when saving or comparing settings.
      ret = global::Module1.jo(arg0);
      return ret;
    }
    public unsafe void SetMaximumPropagationUnitToTimeUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Each named unit setter for maximum propagation (im, io, ip) takes no value, so the stored
      // magnitude is left to the native side.
      global::Module1.im(arg0);
    }
    public unsafe void SetMaximumPropagationUnitToLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.io(arg0);
    }
    public unsafe void SetMaximumPropagationUnitToCellLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.ip(arg0);
    }
    public unsafe void SetMinimumIntegrationStep(double step) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Minimum integration step follows the same pattern as maximum propagation: jp serves both
      // value-only and unit-plus-value overloads, jq sets the unit, and jr and js read unit and
      // value.
      global::Module1.jp(arg0, step);
    }
    public unsafe void SetMinimumIntegrationStep(int unit, double step) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jp(arg0, unit, step);
    }
    public unsafe void SetMinimumIntegrationStepUnit(int unit) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jq(arg0, unit);
    }
    public unsafe int GetMinimumIntegrationStepUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      int ret;
      ret = global::Module1.jr(arg0);
      return ret;
    }
    public unsafe double GetMinimumIntegrationStep() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      double ret;
      ret = global::Module1.js(arg0);
      return ret;
    }
    public unsafe void SetMinimumIntegrationStepUnitToTimeUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Named minimum-step unit setters go through iq, ir and it, each taking only the instance
      // pointer.
      global::Module1.iq(arg0);
    }
    public unsafe void SetMinimumIntegrationStepUnitToLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.ir(arg0);
    }
    public unsafe void SetMinimumIntegrationStepUnitToCellLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.it(arg0);
    }
    public unsafe void SetMaximumIntegrationStep(double step) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Maximum integration step uses jt for both setter overloads, ju to set the unit, and jv and
      // jw to read them back. Setting minimum and maximum steps takes separate calls, and nothing
      // here checks one against the other.
      global::Module1.jt(arg0, step);
    }
    public unsafe void SetMaximumIntegrationStep(int unit, double step) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jt(arg0, unit, step);
    }
    public unsafe void SetMaximumIntegrationStepUnit(int unit) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.ju(arg0, unit);
    }
    public unsafe int GetMaximumIntegrationStepUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      int ret;
      ret = global::Module1.jv(arg0);
      return ret;
    }
    public unsafe double GetMaximumIntegrationStep() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      double ret;
      ret = global::Module1.jw(arg0);
      return ret;
    }
    public unsafe void SetMaximumIntegrationStepUnitToTimeUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Named maximum-step unit setters call iu, iv and iw.
      global::Module1.iu(arg0);
    }
    public unsafe void SetMaximumIntegrationStepUnitToLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.iv(arg0);
    }
    public unsafe void SetMaximumIntegrationStepUnitToCellLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.iw(arg0);
    }
    public unsafe void SetInitialIntegrationStep(double step) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Initial integration step repeats the pattern with jx for both setter overloads, jy for the
      // unit, and jz and ka for the getters.
      global::Module1.jx(arg0, step);
    }
    public unsafe void SetInitialIntegrationStep(int unit, double step) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jx(arg0, unit, step);
    }
    public unsafe void SetInitialIntegrationStepUnit(int unit) {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jy(arg0, unit);
    }
    public unsafe int GetInitialIntegrationStepUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      int ret;
      ret = global::Module1.jz(arg0);
      return ret;
    }
    public unsafe double GetInitialIntegrationStep() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      double ret;
      // As with the other groups, the returned double has no unit attached;
      // GetInitialIntegrationStepUnit supplies that separately.
      ret = global::Module1.ka(arg0);
      return ret;
    }
    public unsafe void SetInitialIntegrationStepUnitToTimeUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Named initial-step unit setters go through ix, iy and iz.
      global::Module1.ix(arg0);
    }
    public unsafe void SetInitialIntegrationStepUnitToLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.iy(arg0);
    }
    public unsafe void SetInitialIntegrationStepUnitToCellLengthUnit() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.iz(arg0);
    }
    public unsafe void SetIntegrationDirectionToForward() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // Direction has no int setter or getter in this class; it can only be set through the three
      // named calls ja, jb and jc.
      global::Module1.ja(arg0);
    }
    public unsafe void SetIntegrationDirectionToBackward() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jb(arg0);
    }
    public unsafe void SetIntegrationDirectionToBoth() {
      global::vtkGenericStreamTracer* arg0;
      System.IntPtr ip0 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.jc(arg0);
    }
    public unsafe void SelectInputVectors(string fieldName) {
      global::vtkGenericStreamTracer* arg0;
      // StringToHGlobalAnsi copies the name into unmanaged memory as ANSI text; a null fieldName
      // gives a zero pointer, which jd receives as is.
      System.IntPtr ip0 = System.Runtime.InteropServices.Marshal.StringToHGlobalAnsi(fieldName);
      sbyte* arg1 = (sbyte*)ip0.ToPointer();
      System.IntPtr ip1 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip1.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      // The unmanaged copy must stay valid until jd returns, which is why it is freed only
      // afterwards; FreeHGlobal releases the memory StringToHGlobalAnsi allocated.
      global::Module1.jd(arg0, arg1);
      System.IntPtr arg1_cleanup = new System.IntPtr((void*)arg1);
      System.Runtime.InteropServices.Marshal.FreeHGlobal(arg1_cleanup);
    }
    public unsafe void AddInput(vtkGenericDataSet @in) {
      global::vtkGenericStreamTracer* arg0;
      global::vtkGenericDataSet* arg1;
      System.IntPtr ip0 = @in.GetNativePointer();
      // The input is checked through gi before the instance. A null @in throws
      // NullReferenceException, and kb receives only the two typed pointers.
      arg1 = global::Module1.gi((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg1){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      System.IntPtr ip1 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip1.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.kb(arg0, arg1);
    }
    public unsafe void SetInterpolatorPrototype(vtkGenericInterpolatedVelocityField ivf) {
      global::vtkGenericStreamTracer* arg0;
      global::vtkGenericInterpolatedVelocityField* arg1;
      System.IntPtr ip0 = ivf.GetNativePointer();
      // The prototype goes through je and its zero check before the instance check; kc then
      // receives both pointers, and no managed reference to ivf is kept.
      arg1 = global::Module1.je((global::vtkObjectBase*)ip0.ToPointer());
      if(0==(nint)arg1){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      System.IntPtr ip1 = this.m_instance;
      arg0 = global::Module1.ih((global::vtkObjectBase*)ip1.ToPointer());
      if(0==(nint)arg0){
        throw new System.ApplicationException("Could not downcast pointer to native class.");
      }
      global::Module1.kc(arg0, arg1);
    }
    public unsafe vtkGenericStreamTracer():base(false){
      bool ret_ctx = false;
      // If jf or SetNativePointer throws, ret_ctx stays false and base.Dispose(true) runs on the
      // partly built object before the exception reaches the caller.
      try {
        System.IntPtr native = new System.IntPtr((void*)global::Module1.jf());
        this.SetNativePointer(native);
        ret_ctx = true;
      } finally {
        if(!ret_ctx) {
          base.Dispose(true);
        }
      }
    }
    /// <summary>
    /// Hands the flag straight to the base constructor, so no native object comes from jf here.
    /// </summary>
    public vtkGenericStreamTracer([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool donothing):base(donothing){
    }
    /// <summary>
    /// Adopts an existing native pointer without the ih check; bConst goes to the base constructor
    /// unchanged.
    /// </summary>
    public vtkGenericStreamTracer(System.IntPtr native, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool bConst):base(native, bConst){
    }
    protected override void Dispose([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.U1)] bool disposing) {
      // Both branches forward the same flag to vtkPolyDataAlgorithm.Dispose, so release depends
      // entirely on the base class.
      if(disposing) {
        base.Dispose(true);
        return;
      }
      base.Dispose(false);
    }
  }
}
