-- 2 から n までの素数の個数 (試し割り)
CREATE OR REPLACE FUNCTION PrimeNumber(n NUMBER) RETURN NUMBER
AS
  primes NUMBER := 0;
  divisor NUMBER;
BEGIN
  FOR i IN 2 .. n LOOP
    divisor := 2;
    WHILE divisor * divisor <= i AND MOD(i, divisor) <> 0 LOOP
      divisor := divisor + 1;
    END LOOP;
    IF divisor * divisor > i THEN
      primes := primes + 1;
    END IF;
  END LOOP;
  RETURN primes;
END;
/
