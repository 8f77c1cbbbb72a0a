namespace Demo
{
}
