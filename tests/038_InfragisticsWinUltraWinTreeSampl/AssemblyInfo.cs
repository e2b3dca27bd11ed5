using Xunit;

// The forms of these tests share the one WinForms message loop: run the test classes one after another.
[assembly: CollectionBehavior(DisableTestParallelization = true)]
